/* Stand-in for the Windows DLLs that src/modFunctions.vb calls (comctl32.dll, kernel32.dll),
 * so that Language.exe runs under Mono on Linux. Build: make -C stubs; put stubs/ on LD_LIBRARY_PATH. */
#include <stdio.h>
#include <string.h>

/* Mono draws its own controls: nothing to set up. */
void InitCommonControls(void) {}

/* Nonzero while a tracer (debugger) is attached to this process. */
int IsDebuggerPresent(void)
{
    char line[256];
    int tracer = 0;
    FILE *f = fopen("/proc/self/status", "r");
    if (!f)
        return 0;
    while (fgets(line, sizeof line, f))
        if (strncmp(line, "TracerPid:", 10) == 0) {
            sscanf(line + 10, "%d", &tracer);
            break;
        }
    fclose(f);
    return tracer != 0;
}

void OutputDebugStringA(const char *text)
{
    fputs(text, stderr);
}
