/*
 * Stand-in for the Windows API that YARCGUI declares (kernel32, advapi32, user32), for Mono on
 * Linux; src/App.config maps those DLLs here with dllmap.
 * GetDiskFreeSpaceEx answers from statvfs. The shut-down calls never power the machine off:
 * OpenProcessToken hands out one pointer-sized token handle, AdjustTokenPrivileges and CloseHandle
 * accept only that handle, and ExitWindowsEx, once the privilege is enabled, appends the request
 * (flags and reason) to a trace file, $YARCGUI_HERUNTERFAHREN_SPUR or else
 * /tmp/YARCGUI-Herunterfahren.txt. A refusal returns 0 with the Windows error code in errno, where
 * Mono's Marshal.GetLastWin32Error reads it.
 */
#include <errno.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <sys/statvfs.h>

int GetDiskFreeSpaceEx(const char *laufwerk, uint64_t *verfuegbar, uint64_t *gesamt, uint64_t *frei)
{
    struct statvfs s;
    if (statvfs(laufwerk, &s) != 0)
        return 0;
    *verfuegbar = (uint64_t)s.f_bavail * s.f_frsize;
    *gesamt = (uint64_t)s.f_blocks * s.f_frsize;
    *frei = (uint64_t)s.f_bfree * s.f_frsize;
    return 1;
}

/* Bits above the lowest 32 are set, so a handle cut to 32 bits is not accepted. */
static void *const token_handle = (void *)(uintptr_t)0x000012340000ABCDULL;
static int recht_aktiviert = 0;

int OpenProcessToken(void *prozess, int zugriff, void **token)
{
    *token = token_handle;
    return 1;
}

int LookupPrivilegeValueA(const char *system, const char *name, int32_t *luid)
{
    luid[0] = 19;
    luid[1] = 0;
    return 1;
}

int AdjustTokenPrivileges(void *token, int alleAus, void *neu, int laenge, void *vorher, int *rueckLaenge)
{
    if (token != token_handle) {
        errno = 6; /* ERROR_INVALID_HANDLE */
        return 0;
    }
    recht_aktiviert = 1;
    errno = 0;
    return 1;
}

int CloseHandle(void *handle)
{
    if (handle != token_handle) {
        errno = 6; /* ERROR_INVALID_HANDLE */
        return 0;
    }
    return 1;
}

int ExitWindowsEx(unsigned int flags, unsigned int grund)
{
    const char *datei = getenv("YARCGUI_HERUNTERFAHREN_SPUR");
    if (!recht_aktiviert) {
        errno = 1314; /* ERROR_PRIVILEGE_NOT_HELD */
        return 0;
    }
    FILE *f = fopen(datei ? datei : "/tmp/YARCGUI-Herunterfahren.txt", "a");
    if (f == NULL)
        return 0;
    fprintf(f, "ExitWindowsEx uFlags=0x%X dwReason=0x%X\n", flags, grund);
    fclose(f);
    return 1;
}
