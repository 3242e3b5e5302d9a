/* Stand-in for a CD drive, which this machine lacks: preloaded (see stubs/run), it makes
   statfs and statfs64 report the ISO 9660 file system for the folder named in CDROM_DIR,
   so Mono's DriveInfo lists that folder as a CD-ROM drive. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/vfs.h>

#define ISO9660 0x9660

static int is_cdrom(const char *path)
{
    const char *dir = getenv("CDROM_DIR");
    return dir != NULL && path != NULL && strcmp(path, dir) == 0;
}

int statfs(const char *path, struct statfs *buf)
{
    int (*real)(const char *, struct statfs *) = dlsym(RTLD_NEXT, "statfs");
    int result = real(path, buf);
    if (result == 0 && is_cdrom(path))
        buf->f_type = ISO9660;
    return result;
}

int statfs64(const char *path, struct statfs64 *buf)
{
    int (*real)(const char *, struct statfs64 *) = dlsym(RTLD_NEXT, "statfs64");
    int result = real(path, buf);
    if (result == 0 && is_cdrom(path))
        buf->f_type = ISO9660;
    return result;
}
