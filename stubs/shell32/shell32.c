/*
 * Stand-in for the SHGetFileInfo call of Windows' shell32.dll, for Mono (mapped by a <dllmap> in
 * System Ninja.exe.config). It hands back a blank 16x16 icon: under Mono an icon handle is a
 * GDI+ bitmap, so one is made through libgdiplus. The other fields are left as they are.
 */
#include <dlfcn.h>
#include <stdint.h>

struct shfileinfo_head {
    void *hIcon;
    int iIcon;
    int dwAttributes;
};

intptr_t SHGetFileInfo(const void *path, int attributes, struct shfileinfo_head *info, int size, int flags)
{
    static int (*create_bitmap)(int, int, int, int, void *, void **);
    void *bitmap = 0;
    if (!create_bitmap)
        create_bitmap = (int (*)(int, int, int, int, void *, void **))dlsym(dlopen("libgdiplus.so.0", RTLD_NOW), "GdipCreateBitmapFromScan0");
    /* 0x26200A is PixelFormat32bppARGB */
    if (create_bitmap(16, 16, 0, 0x26200A, 0, &bitmap) != 0)
        return 0;
    info->hIcon = bitmap;
    return 1;
}
