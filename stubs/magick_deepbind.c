/*
 * Not part of XSkyBox: a small LD_PRELOAD library that lets Magick.NET's native library load
 * under Mono on Linux. That library carries its own copy of GLib and exports its symbols. Mono
 * opens every P/Invoke library with RTLD_GLOBAL, and libgdiplus (Windows Forms' drawing) has
 * already loaded the system's GLib, so the native library's GLib start-up binds to the system's
 * copy and aborts the process. This wraps dlopen: a file whose name contains "Magick.Native" is
 * opened with RTLD_DEEPBIND and without RTLD_GLOBAL, so it binds to its own GLib while the rest
 * of the process keeps the system's. start.sh and test.sh build it and preload it for mono.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>

void *dlopen(const char *file, int mode)
{
    static void *(*next_dlopen)(const char *, int);

    if (!next_dlopen)
        next_dlopen = (void *(*)(const char *, int))dlsym(RTLD_NEXT, "dlopen");
    if (file && strstr(file, "Magick.Native"))
        mode = (mode & ~RTLD_GLOBAL) | RTLD_DEEPBIND;
    return next_dlopen(file, mode);
}
