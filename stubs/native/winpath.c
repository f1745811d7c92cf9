/* Stand-in for Windows path handling in native code: MONO_IOMAP lets Mono's managed file calls take the program's
 * "\"-separated paths, but libgdiplus (Image.FromFile) opens files with fopen itself. Preloaded into Mono
 * (LD_PRELOAD=libwinpath.so, as start.sh and test.sh do), this fopen turns "\" into "/" before opening. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static FILE *open_with(const char *name, const char *path, const char *mode)
{
    FILE *(*real)(const char *, const char *) = (FILE *(*)(const char *, const char *))dlsym(RTLD_NEXT, name);
    if (path == NULL || strchr(path, '\\') == NULL)
        return real(path, mode);
    char *copy = strdup(path);
    for (char *p = copy; *p; p++)
        if (*p == '\\')
            *p = '/';
    FILE *f = real(copy, mode);
    free(copy);
    return f;
}

FILE *fopen(const char *path, const char *mode) { return open_with("fopen", path, mode); }
FILE *fopen64(const char *path, const char *mode) { return open_with("fopen64", path, mode); }
