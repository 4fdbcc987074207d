/* Stand-in for Windows' user32.dll (the system's keyboard input), built into libuser32.so for Mono.
   Each keybd_event call appends one line "keybd_event VK FLAGS" to the file that USER32_LOG names,
   or writes it to standard output where USER32_LOG is unset. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

void keybd_event(unsigned char vk, unsigned char scan, unsigned int flags, uintptr_t extra)
{
    const char *path = getenv("USER32_LOG");
    FILE *f = path ? fopen(path, "a") : stdout;
    if (!f) return;
    fprintf(f, "keybd_event %u %u\n", vk, flags);
    if (f == stdout) fflush(f);
    else fclose(f);
}
