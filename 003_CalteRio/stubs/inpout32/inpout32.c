/* Stand-in for inpout32.dll, the Windows port-I/O library through which the program opens a cash
   drawer on the parallel port; there is no port or drawer here. Out32(port, value) writes one byte,
   and the program sends the drawer kick one character per call. Every write is appended as one line
   "<date time> Out32 port 0x378: 1B" (the byte in hex) to inpout32.log beside this library, which
   the build puts beside the program. Mono loads it for inpout32.dll through the dllmap in
   CalteRio.exe.config. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <time.h>

void Out32(short port, short value)
{
    Dl_info info;
    char path[4096] = "inpout32.log";
    if (dladdr((void *)Out32, &info) && info.dli_fname && strrchr(info.dli_fname, '/'))
        snprintf(path, sizeof path, "%.*s/inpout32.log",
                 (int)(strrchr(info.dli_fname, '/') - info.dli_fname), info.dli_fname);
    FILE *f = fopen(path, "a");
    if (!f)
        return;
    char stamp[32];
    time_t now = time(NULL);
    strftime(stamp, sizeof stamp, "%Y-%m-%d %H:%M:%S", localtime(&now));
    fprintf(f, "%s Out32 port 0x%X: %02X\n", stamp, (unsigned short)port, (unsigned char)value);
    fclose(f);
}
