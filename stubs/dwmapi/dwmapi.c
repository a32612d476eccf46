/* Stand-in for Windows' desktop compositor library (dwmapi.dll), which is not rebuilt here.
   Its one function takes the margins that ExtendAero hands it, writes them to standard error
   and answers S_OK (0). */
#include <stdio.h>

typedef struct { int left, right, top, bottom; } MARGINS;

int DwmExtendFrameIntoClientArea(void *hwnd, const MARGINS *inset)
{
    (void)hwnd;
    fprintf(stderr, "DwmExtendFrameIntoClientArea %d %d %d %d\n", inset->left, inset->right, inset->top, inset->bottom);
    return 0;
}
