/* Stand-in for the Windows desktop: user32's SystemParametersInfo, which Desktop.changeWallpaper
   calls to set the wallpaper. This machine has no Windows desktop, so it prints the path it is
   given and reports success. Built into stubs/libuser32.so by the README's build command. */
#include <stdio.h>

#define SPI_SETDESKWALLPAPER 20

int SystemParametersInfo(unsigned action, unsigned param, const char *value, unsigned flags)
{
    if (action != SPI_SETDESKWALLPAPER)
        return 0;
    printf("wallpaper: %s\n", value);
    fflush(stdout);
    return 1;
}
