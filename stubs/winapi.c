/* Stand-in for the six Windows DLL functions that modMain declares (kernel32 OpenProcess,
 * GetExitCodeProcess, CloseHandle and Sleep; gdi32 AddFontResourceA; User32 SendMessageTimeoutA), which
 * don't exist under Mono. src/App.config maps those DLL names to this library for Evbelio.exe. */
#include <signal.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define STILL_ACTIVE 259

/* The handle is the process id itself. */
int OpenProcess(int access, int inherit, int pid) { return pid; }

/* A process id holds nothing to release. */
int CloseHandle(int handle) { return 1; }

/* 259 while the process runs; 0 once it has ended (a zombie counts as ended). */
int GetExitCodeProcess(int pid, int *code)
{
    char path[64], state = 0;
    FILE *f;
    *code = 0;
    if (pid <= 0 || kill(pid, 0) != 0) return 1;
    snprintf(path, sizeof path, "/proc/%d/stat", pid);
    f = fopen(path, "r");
    if (f) {
        if (fscanf(f, "%*d (%*[^)]) %c", &state) != 1) state = 0;
        fclose(f);
    }
    if (state != 'Z') *code = STILL_ACTIVE;
    return 1;
}

void Sleep(int ms) { usleep((useconds_t)ms * 1000); }

/* Fonts need no registering here; answers whether the font file can be read. */
int AddFontResourceA(const char *file)
{
    char path[4096];
    size_t i;
    if (!file) return 0;
    snprintf(path, sizeof path, "%s", file);
    for (i = 0; i < strlen(path); i++)
        if (path[i] == '\\') path[i] = '/';
    return access(path, R_OK) == 0;
}

/* There is no window to tell. */
int SendMessageTimeoutA(int hwnd, int msg, int wparam, const char *lparam, int flags, int timeout, int *result)
{
    if (result) *result = 0;
    return 0;
}
