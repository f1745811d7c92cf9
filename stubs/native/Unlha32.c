/* Stand-in for Unlha32.dll (Windows): the LZH archiver calls the program declares. Unlha hands the
   command lines the program passes on to jlha, the lha command of Debian's jlha-utils:
     a [-switches] "<archive>" "<base dir>\" "<wildcard>"...  adds the matching files and folders of
                                                              the base folder, with their paths
     x|e [-switches] "<archive>" "<dir>\" ["<file>"...]       extracts into the folder (e: no paths)
   The Unlha32 switches (-d1 -n ...) are not passed on: folders always go with all they hold, and no
   dialog is shown. Names are stored in Shift-JIS, as Unlha32 does. Returns 0 on success, else an Unlha32 error code. */
#define _GNU_SOURCE
#include <dirent.h>
#include <fcntl.h>
#include <fnmatch.h>
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <unistd.h>

#define ERROR_NOT_EXIST 0x800F
#define ERROR_CANNOT_WRITE 0x8013
#define ERROR_NOT_ARC_FILE 0x8019
#define ERROR_COMMAND_NAME 0x801C
#define ERROR_NOT_FIND_ARC_FILE 0x8029
#define MAX_ARGS 1024

extern char **environ;
static volatile int running;

/* Splits a command line into its words; a word in double quotes may hold spaces or be empty.
   Backslashes become slashes. */
static int split(char *s, char **word, int max)
{
    int n = 0;
    char *p;

    for (p = s; *p; p++)
        if (*p == '\\')
            *p = '/';
    while (*s && n < max) {
        if (*s == ' ' || *s == '\t') {
            s++;
            continue;
        }
        if (*s == '"') {
            word[n++] = ++s;
            s = strchrnul(s, '"');
        } else {
            word[n++] = s;
            s += strcspn(s, " \t");
        }
        if (*s)
            *s++ = '\0';
    }
    return n;
}

/* An LZH archive starts each header with the method, "-lh?-" or "-lz?-", at byte 2. */
static int is_lzh(const char *path)
{
    unsigned char h[7];
    FILE *f = fopen(path, "rb");
    int ok = f && fread(h, 1, 7, f) == 7 && h[2] == '-' && h[3] == 'l' && h[6] == '-';

    if (f)
        fclose(f);
    return ok;
}

/* Runs "jlha <args>" in dir (NULL: here) under a UTF-8 locale; its output goes to out (size bytes,
   when given). Fails on a non-zero exit or an "LHa:" message, since lha exits 0 on most errors. */
static int run_lha(char **args, const char *dir, char *out, int size)
{
    char *argv[MAX_ARGS + 4] = { "env", "LC_ALL=C.UTF-8", "jlha" };
    char *text = NULL;
    size_t len = 0;
    FILE *mem = open_memstream(&text, &len);
    posix_spawn_file_actions_t fa;
    int fd[2], i, status = -1, ok;
    ssize_t n;
    char buf[4096];
    pid_t pid;

    for (i = 0; args[i]; i++)
        argv[i + 3] = args[i];
    argv[i + 3] = NULL;
    if (pipe(fd) != 0)
        return 0;
    posix_spawn_file_actions_init(&fa);
    posix_spawn_file_actions_addopen(&fa, 0, "/dev/null", O_RDONLY, 0);
    posix_spawn_file_actions_adddup2(&fa, fd[1], 1);
    posix_spawn_file_actions_adddup2(&fa, fd[1], 2);
    posix_spawn_file_actions_addclose(&fa, fd[0]);
    posix_spawn_file_actions_addclose(&fa, fd[1]);
    if (dir)
        posix_spawn_file_actions_addchdir_np(&fa, dir);
    ok = posix_spawnp(&pid, "env", &fa, NULL, argv, environ) == 0;
    posix_spawn_file_actions_destroy(&fa);
    close(fd[1]);
    while ((n = read(fd[0], buf, sizeof buf)) > 0)
        fwrite(buf, 1, (size_t)n, mem);
    close(fd[0]);
    fclose(mem);
    if (ok)
        ok = waitpid(pid, &status, 0) == pid && WIFEXITED(status) && WEXITSTATUS(status) == 0
             && strncmp(text, "LHa:", 4) != 0 && !strstr(text, "\nLHa:");
    if (out && size > 0)
        snprintf(out, (size_t)size, "%s", text);
    free(text);
    return ok;
}

/* The archive's full path; ".lzh" is added when the name has no extension. */
static char *archive_path(const char *name)
{
    char cwd[4096], *path;
    const char *base = strrchr(name, '/');

    if (!getcwd(cwd, sizeof cwd))
        cwd[0] = '\0';
    if (asprintf(&path, "%s%s%s%s", name[0] == '/' ? "" : cwd, name[0] == '/' ? "" : "/", name,
                 strchr(base ? base : name, '.') ? "" : ".lzh") < 0)
        return NULL;
    return path;
}

static int add(char *archive, const char *dir, char **pattern, int npattern, char *out, int size)
{
    char *args[MAX_ARGS + 1] = { "ay", archive }, *bak;
    int n = 2, i, ret = 0, have_bak;
    struct stat arc, st;
    int have_arc = stat(archive, &arc) == 0;
    DIR *d = opendir(dir);
    struct dirent *e;

    if (!d)
        return ERROR_NOT_EXIST;
    /* Each entry of the base folder that a wildcard matches ("*.*" matches every name) and that is
       not the archive itself; lha adds folders with all they hold. */
    while ((e = readdir(d)) && n < MAX_ARGS) {
        if (!strcmp(e->d_name, ".") || !strcmp(e->d_name, ".."))
            continue;
        for (i = 0; i < npattern; i++)
            if (!fnmatch(strcmp(pattern[i], "*.*") ? pattern[i] : "*", e->d_name, FNM_CASEFOLD))
                break;
        if (i == npattern || (have_arc && fstatat(dirfd(d), e->d_name, &st, 0) == 0
                              && st.st_dev == arc.st_dev && st.st_ino == arc.st_ino))
            continue;
        args[n++] = strdup(e->d_name);
    }
    closedir(d);
    args[n] = NULL;
    /* jlha keeps the archive it updates as <name>.bak; Unlha32 leaves no such copy. */
    if (asprintf(&bak, "%.*s.bak", (int)(strrchr(archive, '.') - archive), archive) < 0)
        return ERROR_CANNOT_WRITE;
    have_bak = access(bak, F_OK) == 0;
    if (n == 2)
        ret = ERROR_NOT_EXIST;
    else if (!run_lha(args, dir, out, size))
        ret = ERROR_CANNOT_WRITE;
    if (!have_bak)
        unlink(bak);
    free(bak);
    for (i = 2; i < n; i++)
        free(args[i]);
    return ret;
}

static int extract(char *archive, const char *dir, int keep_paths, char **file, int nfile,
                   char *out, int size)
{
    char *args[MAX_ARGS + 1], *opt;
    int i, n = 0, ok;

    if (access(archive, F_OK) != 0)
        return ERROR_NOT_FIND_ARC_FILE;
    if (!is_lzh(archive))
        return ERROR_NOT_ARC_FILE;
    if (asprintf(&opt, "%sfyw=%s", keep_paths ? "x" : "xi", dir) < 0)
        return ERROR_CANNOT_WRITE;
    args[n++] = opt;
    args[n++] = archive;
    for (i = 0; i < nfile && n < MAX_ARGS; i++)
        if (*file[i])
            args[n++] = file[i];
    args[n] = NULL;
    ok = run_lha(args, NULL, out, size);
    free(opt);
    return ok ? 0 : ERROR_CANNOT_WRITE;
}

int Unlha(int hWnd, const char *szCmdLine, char *szOutPut, int dwSize)
{
    char *line = strdup(szCmdLine ? szCmdLine : ""), *word[MAX_ARGS], *rest[MAX_ARGS];
    char *archive = NULL, *dir = NULL, *cmd = "l";
    int n = split(line, word, MAX_ARGS), nrest = 0, i = 0, ret;

    running = 1;
    if (n > 0 && word[0][0] != '-')
        cmd = word[i++];
    for (; i < n; i++) {
        if (word[i][0] == '-')
            continue;
        if (!archive)
            archive = archive_path(word[i]);
        else if (!dir && nrest == 0 && *word[i] && word[i][strlen(word[i]) - 1] == '/')
            dir = word[i];
        else
            rest[nrest++] = word[i];
    }
    if (!dir)
        dir = ".";
    if (!archive || strlen(cmd) != 1)
        ret = ERROR_COMMAND_NAME;
    else if (*cmd == 'a' || *cmd == 'A')
        ret = add(archive, dir, rest, nrest, szOutPut, dwSize);
    else if (strchr("xXeE", *cmd))
        ret = extract(archive, dir, *cmd == 'x' || *cmd == 'X', rest, nrest, szOutPut, dwSize);
    else
        ret = ERROR_COMMAND_NAME;
    free(archive);
    free(line);
    running = 0;
    return ret;
}

/* The version of the Unlha32 interface this stands in for (hundredths). */
short UnlhaGetVersion(void)
{
    return 100;
}

short UnlhaGetSubVersion(void)
{
    return 0;
}

int UnlhaGetRunning(void)
{
    return running;
}

/* True when the file (its name may be in quotes) is an LZH archive that lha reads without errors. */
int UnlhaCheckArchive(const char *szFileName, int iMode)
{
    char *name = strdup(szFileName ? szFileName : ""), *word[1];
    char *args[] = { "ty", NULL, NULL };
    int ok = split(name, word, 1) == 1 && is_lzh(word[0]);

    if (ok) {
        args[1] = word[0];
        ok = run_lha(args, NULL, NULL, 0);
    }
    free(name);
    return ok;
}
