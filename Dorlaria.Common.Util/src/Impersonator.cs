/*
 * Runs code under another Windows account. The constructor logs the account on, duplicates its
 * token and starts impersonating it, and Dispose ends the impersonation, so the object pairs with
 * a using block around the code that needs that identity. If RevertToSelf, LogonUser or
 * DuplicateToken fails, the constructor throws a Win32Exception that carries the last Win32 error
 * code, and no object is returned to dispose.
 */
using System;
using System.Security.Principal;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace Dorlaria.Common.Util
{
    public class Impersonator : IDisposable
    {
        /// <summary>
        /// REFERENCE
        /// http://msdn.microsoft.com/library/default.asp?url=/library/en-us/secmod/security/logonuser.asp
        /// </summary>
        private const int LOGON32_LOGON_INTERACTIVE = 2;
        private const int LOGON32_PROVIDER_DEFAULT = 0;

        [DllImport("advapi32.dll", SetLastError = true)]
        private static extern int LogonUser(string lpszUserName,
            string lpszDomain,
            string lpszPassword,
            int dwLogonType,
            int dwLogonProvider,
            ref IntPtr phToken);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        private static extern int DuplicateToken(IntPtr hToken,
            int impersonationLevel,
            ref IntPtr hNewToken);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        private static extern bool RevertToSelf();

        [DllImport("kernel32.dll", CharSet = CharSet.Auto)]
        private static extern bool CloseHandle(IntPtr handle);

        /// <summary>
        /// Set only once impersonation has started; Dispose checks it for null, so disposing when
        /// nothing was impersonated does nothing.
        /// </summary>
        WindowsImpersonationContext mImpersonationContext = null;

        public Impersonator(string userName,
            string domainName,
            string password)
        {
            impersonateValidUser(userName, domainName, password);
        }

        public void Dispose()
        {
            undoImpersonation();
        }

        private void impersonateValidUser(string userName, string domain, string password)
        {
            WindowsIdentity tempWindowsIdentity = null;
            IntPtr token = IntPtr.Zero;
            IntPtr tokenDuplicate = IntPtr.Zero;

            try
            {
                // Drops any impersonation already on the thread first, so the logon and the
                // duplication run under the process's own identity.
                if (RevertToSelf())
                {
                    if (LogonUser(userName, domain, password,
                        LOGON32_LOGON_INTERACTIVE,
                        LOGON32_PROVIDER_DEFAULT,
                        ref token) != 0)
                    {
                        // Makes a second token from the logon token, with the level given as 2;
                        // the WindowsIdentity is built from this duplicate, not from the logon
                        // token.
                        if (DuplicateToken(token, 2, ref tokenDuplicate) != 0)
                        {
                            tempWindowsIdentity = new WindowsIdentity(tokenDuplicate);
                            mImpersonationContext = tempWindowsIdentity.Impersonate();
                        }
                        else
                        {
                            throw new Win32Exception(Marshal.GetLastWin32Error());
                        }
                    }
                    else
                    {
                        throw new Win32Exception(Marshal.GetLastWin32Error());
                    }
                }
                else
                {
                    throw new Win32Exception(Marshal.GetLastWin32Error());
                }
            }
            finally
            {
                // Both handles are closed on success and on every failure path; each is checked
                // against IntPtr.Zero first, so a step that never ran closes nothing.
                if (token != IntPtr.Zero)
                {
                    CloseHandle(token);
                }
                if (tokenDuplicate != IntPtr.Zero)
                {
                    CloseHandle(tokenDuplicate);
                }
            }
        }

        /// <summary>
        /// Undo returns the thread to the identity it had when Impersonate was called, which is the
        /// one left after RevertToSelf.
        /// </summary>
        private void undoImpersonation()
        {
            if (mImpersonationContext != null)
            {
                mImpersonationContext.Undo();
            }
        }
    }
}
