/* Stand-in for the shell-execute of a URL under Mono 6.8 (see README), preloaded with LD_PRELOAD.
 * Process.Start("http://...") first tries to run "<current directory>/http://..." as a program
 * and never reaches Mono's own xdg-open fallback. For such a path only, access and stat report
 * an executable regular file, and its execve runs xdg-open from PATH with the URL instead. */
#define _GNU_SOURCE
#include <ctype.h>
#include <dlfcn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

static int real_stat(const char *path, struct stat *buf)
{
    static int (*next)(const char *, struct stat *);
    if (!next)
        next = (int (*)(const char *, struct stat *))dlsym(RTLD_NEXT, "stat");
    return next(path, buf);
}

/* The URL of a path "<current directory>/<scheme>:..." that does not exist, with a scheme of two
 * or more letters; else NULL. */
static const char *url_of(const char *path)
{
    char cwd[4096];
    struct stat st;
    size_t n, i = 0;
    if (!path || !getcwd(cwd, sizeof cwd))
        return NULL;
    n = strlen(cwd);
    if (strncmp(path, cwd, n) != 0 || path[n] != '/')
        return NULL;
    while (isalpha((unsigned char)path[n + 1 + i]))
        i++;
    if (i < 2 || path[n + 1 + i] != ':' || real_stat(path, &st) == 0)
        return NULL;
    return path + n + 1;
}

int access(const char *path, int mode)
{
    static int (*next)(const char *, int);
    if (url_of(path))
        return 0;
    if (!next)
        next = (int (*)(const char *, int))dlsym(RTLD_NEXT, "access");
    return next(path, mode);
}

int stat(const char *path, struct stat *buf)
{
    if (!url_of(path))
        return real_stat(path, buf);
    memset(buf, 0, sizeof *buf);
    buf->st_mode = S_IFREG | 0755;
    return 0;
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    static int (*next)(const char *, char *const[], char *const[]);
    const char *url = url_of(path);
    if (url) {
        char *args[] = {"xdg-open", (char *)url, NULL};
        size_t i, n = 0;
        for (i = 0; envp[i]; i++)
            ;
        char **env = malloc((i + 1) * sizeof *env);
        for (i = 0; envp[i]; i++)
            if (strncmp(envp[i], "LD_PRELOAD=", 11) != 0)
                env[n++] = envp[i];
        env[n] = NULL;
        return execvpe("xdg-open", args, env);
    }
    if (!next)
        next = (int (*)(const char *, char *const[], char *const[]))dlsym(RTLD_NEXT, "execve");
    return next(path, argv, envp);
}
