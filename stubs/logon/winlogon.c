/* Stand-in for the Windows sign-in service calls that Dorlaria.Common.Util's Impersonator makes:
 * LogonUser, DuplicateToken and RevertToSelf (advapi32.dll) and CloseHandle (kernel32.dll).
 * Mapped to this library by the dllmap entries in Dorlaria.Common.Util.dll.config.
 * An account is a user of this machine (its passwd entry); the password is not checked.
 * A token is the account's uid, the form Mono's WindowsIdentity(IntPtr) takes on Linux.
 * Build: gcc -shared -fPIC -o libwinlogon.so winlogon.c */
#include <errno.h>
#include <pwd.h>
#include <stdint.h>
#include <unistd.h>

#define ERROR_INVALID_HANDLE 6
#define ERROR_LOGON_FAILURE 1326

/* The error is left in errno, which Mono reads back for Marshal.GetLastWin32Error. */
int LogonUser(const char *user, const char *domain, const char *password,
              int logonType, int logonProvider, intptr_t *token)
{
    struct passwd *pw = user ? getpwnam(user) : NULL;
    if (pw == NULL) {
        errno = ERROR_LOGON_FAILURE;
        return 0;
    }
    *token = (intptr_t)pw->pw_uid;
    return 1;
}

int DuplicateToken(intptr_t token, int impersonationLevel, intptr_t *newToken)
{
    if (getpwuid((uid_t)token) == NULL) {
        errno = ERROR_INVALID_HANDLE;
        return 0;
    }
    *newToken = token;
    return 1;
}

/* Ends any impersonation: the effective uid goes back to the real one. */
int RevertToSelf(void)
{
    return seteuid(getuid()) == 0;
}

/* A uid token holds no resource. */
int CloseHandle(intptr_t handle)
{
    return 1;
}
