/* Stand-in for shell32.dll (Windows): ShellExecuteA hands the file to xdg-open, as Windows hands it
   to the program associated with it. Returns a value above 32 on success, ERROR_FILE_NOT_FOUND (2)
   for a missing file and SE_ERR_NOASSOC (31) when nothing can open it. */
#include <spawn.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <time.h>

#define ERROR_FILE_NOT_FOUND 2
#define SE_ERR_NOASSOC 31
#define SHELL_OK 42

extern char **environ;

intptr_t ShellExecuteA(void *hWnd, const char *lpOperation, const char *lpFile,
                       const char *lpParameters, const char *lpDirectory, int nShowCmd)
{
    char *path = strdup(lpFile ? lpFile : ""), *p;
    char *argv[] = { "xdg-open", path, NULL };
    struct stat st;
    struct timespec tick = { 0, 50000000 };
    pid_t pid;
    int status, i;
    intptr_t ret = SHELL_OK;

    for (p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    if (stat(path, &st) != 0)
        ret = ERROR_FILE_NOT_FOUND;
    else if (posix_spawnp(&pid, "xdg-open", NULL, NULL, argv, environ) != 0)
        ret = SE_ERR_NOASSOC;
    else {
        /* xdg-open may stay with the viewer; a quick failure means no program for the file. */
        for (i = 0; i < 40; i++) {
            if (waitpid(pid, &status, WNOHANG) == pid) {
                if (!WIFEXITED(status) || WEXITSTATUS(status) != 0)
                    ret = SE_ERR_NOASSOC;
                break;
            }
            nanosleep(&tick, NULL);
        }
    }
    free(path);
    return ret;
}
