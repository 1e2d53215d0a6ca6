/* Stand-in for the Desktop Window Manager's dwmapi.dll, which only Windows has; built into libdwmapi.so.
   Composition is on unless the environment setting DWM_COMPOSITION is "off", read at each call.
   Each extend call writes the margins it was given to stderr. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef struct { int left, right, top, bottom; } MARGINS;

int DwmIsCompositionEnabled(int *enabled)
{
    const char *setting = getenv("DWM_COMPOSITION");
    *enabled = !(setting && strcmp(setting, "off") == 0);
    return 0;
}

int DwmExtendFrameIntoClientArea(void *window, const MARGINS *margins)
{
    fprintf(stderr, "dwmapi: window %p margins left %d right %d top %d bottom %d\n",
            window, margins->left, margins->right, margins->top, margins->bottom);
    return 0;
}
