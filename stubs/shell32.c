/* Stand-in for Windows' shell32.dll, built as libshell32.so for Mono on Linux: only ExtractIcon,
   as Main.vb declares it. With a negative index, -index is the resource ID of an icon group
   (the only form the program passes). icoutils' wrestool writes that group out as an .ico file,
   libgdiplus loads it, and the GpBitmap* it gives is the handle that Mono's Icon.FromHandle takes.
   0 where there is no such group. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#include <sys/wait.h>

int GdipCreateBitmapFromFile(const unsigned short *file, void **bitmap);

void *ExtractIcon(void *instance, const char *file, int index)
{
    char path[4096], name[32], out[] = "/tmp/shell32-XXXXXX";
    unsigned short wide[sizeof out];
    void *bitmap = NULL;
    int fd, status, i;
    pid_t pid;

    if (index >= 0) return NULL;
    /* A bare name is looked up in the system directory, which is the root folder under Mono. */
    snprintf(path, sizeof path, "%s%s", strchr(file, '/') ? "" : "/", file);
    snprintf(name, sizeof name, "--name=%d", -index);
    if ((fd = mkstemp(out)) < 0) return NULL;
    close(fd);
    pid = fork();
    if (pid == 0) {
        execlp("wrestool", "wrestool", "-x", "--type=14", name, "-o", out, path, (char *)NULL);
        _exit(127);
    }
    if (pid > 0 && waitpid(pid, &status, 0) == pid && WIFEXITED(status) && WEXITSTATUS(status) == 0) {
        for (i = 0; i < (int)sizeof out; i++) wide[i] = (unsigned char)out[i];
        if (GdipCreateBitmapFromFile(wide, &bitmap) != 0) bitmap = NULL;
    }
    unlink(out);
    return bitmap;
}
