/* Stand-in for Windows' user32.dll: LockWorkStation appends the line "lock" to the shutdown log
   ($SHUTDOWN_LOG, which stubs/run.sh always sets, as it does for bin/shutdown). */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

/* The program declares it "As Long", a 64-bit integer; non-zero means success. */
int64_t LockWorkStation(void)
{
    const char *path = getenv("SHUTDOWN_LOG");
    FILE *log = fopen(path ? path : "shutdown.log", "a");
    if (log == NULL)
        return 0;
    fputs("lock\n", log);
    fclose(log);
    return 1;
}
