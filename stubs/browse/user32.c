/*
 * Stand-in for the one window call of user32.dll that DTOTest's SharedModule makes, SendMessageA,
 * built as libuser32.so beside DTOTest.exe and linked to the shell32 stand-in. There is no dialog
 * window: a BFFM_SETSELECTION with a path is handed to the shell32 part; other messages (the
 * status text) have nothing to show.
 */
#include <stdint.h>

#define BFFM_SETSELECTION (0x400 + 102)

void BrowseSetSelection(const char *path);

int64_t SendMessageA(int32_t hWnd, int32_t wMsg, int32_t wParam, char *lParam)
{
    if (wMsg == BFFM_SETSELECTION && wParam == 1)
        BrowseSetSelection(lParam);
    return 0;
}
