/* Stand-in for Windows' user32.dll, built as libuser32.so for Mono on Linux: only DestroyIcon,
   as Main.vb declares it. The icon handles that the shell32 stand-in gives are libgdiplus
   bitmaps, so destroying one disposes of its bitmap. */
int GdipDisposeImage(void *image);

int DestroyIcon(void *icon)
{
    return GdipDisposeImage(icon) == 0;
}
