/*
 * Checks that Impersonator makes WindowsIdentity.GetCurrent report the named user for the length
 * of a using block and gives back the caller's identity on dispose, and that a failed sign-in
 * surfaces as Win32Exception.
 */
using System.ComponentModel;
using System.Security.Principal;
using Dorlaria.Common.Util;
using Xunit;

// The sign-in stand-in (stubs/logon) knows this machine's users; switching to one needs root.
public class ImpersonatorTests
{
    [Fact]
    public void ActsAsTheUserUntilDisposed()
    {
        string self = WindowsIdentity.GetCurrent().Name;
        using (new Impersonator("nobody", "", "any"))
        {
            Assert.Equal("nobody", WindowsIdentity.GetCurrent().Name);
        }
        Assert.Equal(self, WindowsIdentity.GetCurrent().Name);
    }

    [Fact]
    public void UnknownUserThrowsWin32Exception()
    {
        Assert.Equal(1326, Assert.Throws<Win32Exception>(() => new Impersonator("no-such-user", "", "")).NativeErrorCode);
    }
}
