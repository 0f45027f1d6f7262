/* Stand-in for FindExecutableA of the Windows shell (shell32.dll), mapped to this library with
   Mono's dllmap in Energieprofil.exe.config. It answers with the program that opens files on this
   machine (xdg-open, where it is installed): its path in lpResult and a value above 32; 2 when
   lpFile does not exist, 31 when no such program is installed. The program's paths may hold
   Windows backslashes (Mono's MONO_IOMAP maps them for managed code only): they are read as '/'. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

int FindExecutableA(const char *lpFile, const char *lpDirectory, char *lpResult)
{
    char candidate[4096], file[4096];
    const char *path = getenv("PATH");
    char *c;
    (void)lpDirectory;
    if (lpResult) lpResult[0] = '\0';
    if (!lpFile) return 2;
    snprintf(file, sizeof file, "%s", lpFile);
    for (c = file; *c; c++) if (*c == '\\') *c = '/';
    if (access(file, F_OK) != 0) return 2;
    while (path && *path) {
        size_t len = strcspn(path, ":");
        if (len > 0 && len + 10 < sizeof candidate) {
            snprintf(candidate, sizeof candidate, "%.*s/xdg-open", (int)len, path);
            if (access(candidate, X_OK) == 0) {
                if (lpResult) { strncpy(lpResult, candidate, 259); lpResult[259] = '\0'; }
                return 42;
            }
        }
        path += len + (path[len] == ':');
    }
    return 31;
}
