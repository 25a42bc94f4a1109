/* Stand-in for Windows' shell32.dll, which is not on this machine: SHGetFileInfo, the one
   export that the program calls. Mono loads it as libshell32.so from the program's folder.
   The icon is a blank bitmap made by libgdiplus, as Mono's Icon.FromHandle expects. */
#include <stdint.h>
#include <string.h>

typedef struct {
    void *hIcon;
    intptr_t iIcon;
    int32_t dwAttributes;
    char szDisplayName[260];
    char szTypeName[80];
} SHFILEINFO;

extern int GdipCreateBitmapFromScan0(int width, int height, int stride, int format, unsigned char *scan0, void **bitmap);
extern int GdipCreateHICONFromBitmap(void *bitmap, void **hicon);
extern int GdipDisposeImage(void *image);

#define PixelFormat32bppARGB 0x26200A
#define SHGFI_ICON 0x100
#define SHGFI_SMALLICON 0x1

intptr_t SHGetFileInfo(const char *path, int32_t attributes, SHFILEINFO *info, int32_t size, int32_t flags)
{
    const char *name;
    void *bitmap;
    int side = (flags & SHGFI_SMALLICON) ? 16 : 32;

    if (path == NULL || info == NULL || size < (int32_t)sizeof(SHFILEINFO))
        return 0;
    memset(info, 0, sizeof(SHFILEINFO));
    name = strrchr(path, '/');
    strncpy(info->szDisplayName, name ? name + 1 : path, sizeof(info->szDisplayName) - 1);
    if (flags & SHGFI_ICON) {
        if (GdipCreateBitmapFromScan0(side, side, 0, PixelFormat32bppARGB, NULL, &bitmap) != 0)
            return 0;
        GdipCreateHICONFromBitmap(bitmap, &info->hIcon);
        GdipDisposeImage(bitmap);
    }
    return 1;
}
