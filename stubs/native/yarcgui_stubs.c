/*
 * Stand-in for the Windows API that YARCGUI declares (kernel32, advapi32, user32), for Mono on
 * Linux; src/App.config maps those DLLs here with dllmap.
 * GetDiskFreeSpaceEx answers from statvfs. The shut-down calls never power the machine off: they
 * report success, and ExitWindowsEx appends the request (flags and reason) to a trace file,
 * $YARCGUI_HERUNTERFAHREN_SPUR or else /tmp/YARCGUI-Herunterfahren.txt.
 */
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

int OpenProcessToken(void *prozess, int zugriff, int *token)
{
    *token = 1;
    return 1;
}

int LookupPrivilegeValueA(const char *system, const char *name, int32_t *luid)
{
    luid[0] = 19;
    luid[1] = 0;
    return 1;
}

int AdjustTokenPrivileges(int token, int alleAus, void *neu, int laenge, void *vorher, int *rueckLaenge)
{
    return 1;
}

int ExitWindowsEx(unsigned int flags, unsigned int grund)
{
    const char *datei = getenv("YARCGUI_HERUNTERFAHREN_SPUR");
    FILE *f = fopen(datei ? datei : "/tmp/YARCGUI-Herunterfahren.txt", "a");
    if (f == NULL)
        return 0;
    fprintf(f, "ExitWindowsEx uFlags=0x%X dwReason=0x%X\n", flags, grund);
    fclose(f);
    return 1;
}
