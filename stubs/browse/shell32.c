/*
 * Stand-in for the Windows shell's folder and computer browser (shell32.dll), which is not to be
 * had here: only the members that DTOTest's SharedModule calls, built as libshell32.so beside
 * DTOTest.exe. It shows no window and answers for a user who takes what is offered: in computer
 * mode this machine's host name, in folder mode the start folder that the program's callback
 * selects, or the current directory when it selects none.
 * Types follow SharedModule's Declares: VB's Long (&) is 64-bit, Integer 32-bit.
 */
#include <stdint.h>
#include <string.h>
#include <unistd.h>

#define MAX_PATH 260
#define BIF_BROWSEFORCOMPUTER 0x1000
#define BFFM_INITIALIZED 1
#define BFFM_SELCHANGED 2

/* Item IDs handed out: the chosen folder, a computer, a special folder. */
#define PIDL_FOLDER 1
#define PIDL_COMPUTER 2
#define PIDL_SPECIAL 3

typedef int32_t (*BrowseCallback)(int32_t hwnd, int32_t msg, int32_t wParam, int32_t lParam);

/* SharedModule's BrowseInfo: its strings and the callback arrive as pointers. */
typedef struct {
    int32_t hwndOwner;
    int32_t pIDLRoot;
    char *pszDisplayName;
    char *lpszTitle;
    int32_t ulFlags;
    int32_t lParam;
    int32_t iImage;
    BrowseCallback lpfnCallback;
} BrowseInfo;

static char selection[MAX_PATH + 1];

/* Called by the user32 part when the callback sends BFFM_SETSELECTION with a path. */
void BrowseSetSelection(const char *path)
{
    strncpy(selection, path ? path : "", MAX_PATH);
    selection[MAX_PATH] = '\0';
}

int64_t SHBrowseForFolder(BrowseInfo *bi)
{
    if (bi->ulFlags & BIF_BROWSEFORCOMPUTER) {
        gethostname(bi->pszDisplayName, MAX_PATH);
        bi->pszDisplayName[MAX_PATH - 1] = '\0';
        return PIDL_COMPUTER;
    }
    selection[0] = '\0';
    if (bi->lpfnCallback)
        bi->lpfnCallback(bi->hwndOwner, BFFM_INITIALIZED, 0, bi->lParam);
    if (selection[0] == '\0' && !getcwd(selection, sizeof selection))
        return 0;
    if (bi->lpfnCallback)
        bi->lpfnCallback(bi->hwndOwner, BFFM_SELCHANGED, PIDL_FOLDER, bi->lParam);
    return PIDL_FOLDER;
}

int64_t SHGetSpecialFolderLocation(int64_t hwndOwner, int64_t nFolder, int64_t *ppidl)
{
    *ppidl = PIDL_SPECIAL;
    return 0;
}

/* Writes the path of a folder item, NUL-terminated; other items have no path. */
int64_t SHGetPathFromIDList(int32_t pidl, char *buffer)
{
    if (pidl != PIDL_FOLDER)
        return 0;
    strcpy(buffer, selection);
    return 1;
}
