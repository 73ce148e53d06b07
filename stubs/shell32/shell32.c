/*
 * Stand-in for the Windows DLLs that 004_part (资源管理器) declares: shell32.dll's ExtractIconA and
 * SHGetFileInfo, kernel32's GetDriveTypeA and user32's DestroyIcon. Built as libshell32.so,
 * libkernel32.so and libuser32.so beside the exe, where Mono looks for them. An icon is a blank
 * placeholder made through libgdiplus, the library that Mono's System.Drawing reads an icon handle
 * with.
 */
#include <dlfcn.h>
#include <stdint.h>
#include <sys/stat.h>

#define SHGFI_ICON 0x100
#define SHGFI_SMALLICON 0x1
#define PIXEL_FORMAT_32BPP_ARGB 0x26200A

/* SHFILEINFO as the program declares it: the two names are string pointers, left untouched. */
typedef struct {
    void *hIcon;
    int32_t iIcon;
    int32_t dwAttributes;
    char *szDisplayName;
    char *szTypeName;
} SHFILEINFO;

typedef int (*CreateBitmap)(int, int, int, int, void *, void **);
typedef int (*CreateHicon)(void *, void **);
typedef int (*DisposeImage)(void *);

/* A blank (transparent) square icon of the given size, or 0 when libgdiplus fails. */
static void *blank_icon(int size)
{
    void *gdiplus = dlopen("libgdiplus.so.0", RTLD_LAZY);
    void *bitmap = 0, *icon = 0;
    if (!gdiplus)
        return 0;
    CreateBitmap create = (CreateBitmap)dlsym(gdiplus, "GdipCreateBitmapFromScan0");
    CreateHicon to_icon = (CreateHicon)dlsym(gdiplus, "GdipCreateHICONFromBitmap");
    DisposeImage dispose = (DisposeImage)dlsym(gdiplus, "GdipDisposeImage");
    if (create && to_icon && dispose && create(size, size, 0, PIXEL_FORMAT_32BPP_ARGB, 0, &bitmap) == 0) {
        if (to_icon(bitmap, &icon) != 0)
            icon = 0;
        dispose(bitmap);
    }
    return icon;
}

void *ExtractIconA(intptr_t hInst, const char *file, int32_t index)
{
    return blank_icon(32);
}

intptr_t SHGetFileInfo(const char *path, int32_t attributes, SHFILEINFO *info, int32_t size, int32_t flags)
{
    struct stat st;
    if (path == 0 || stat(path, &st) != 0)
        return 0;
    if (flags & SHGFI_ICON) {
        info->hIcon = blank_icon(flags & SHGFI_SMALLICON ? 16 : 32);
        info->iIcon = 0;
    }
    return 1;
}

/* Releases an icon that ExtractIconA or SHGetFileInfo made. */
int32_t DestroyIcon(void *icon)
{
    void *gdiplus = dlopen("libgdiplus.so.0", RTLD_LAZY);
    DisposeImage dispose = gdiplus ? (DisposeImage)dlsym(gdiplus, "GdipDisposeImage") : 0;
    return icon != 0 && dispose != 0 && dispose(icon) == 0;
}

/* 3 (a fixed drive) for a root that is a folder here, 1 (no such root) otherwise. */
int32_t GetDriveTypeA(const char *root)
{
    struct stat st;
    return root != 0 && stat(root, &st) == 0 && S_ISDIR(st.st_mode) ? 3 : 1;
}
