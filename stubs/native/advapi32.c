/* Stand-in for the Windows advapi32.dll privilege functions the suite declares: the process
   token and the shutdown privilege are granted, as for an administrator. */
#include <string.h>

typedef struct { int low; int high; } LUID;

int OpenProcessToken(int process, int access, int *token)
{
    if (token) *token = 1;
    return 1;
}

int LookupPrivilegeValueA(const char *system, const char *name, LUID *luid)
{
    if (!name || !luid) return 0;
    luid->low = strcmp(name, "SeShutdownPrivilege") == 0 ? 19 : 0; /* 19 is Windows' SE_SHUTDOWN_PRIVILEGE */
    luid->high = 0;
    return luid->low != 0;
}

int AdjustTokenPrivileges(int token, int disableAll, void *newState, int length, void *previous, int *returnLength)
{
    if (returnLength) *returnLength = 0;
    return token != 0;
}
