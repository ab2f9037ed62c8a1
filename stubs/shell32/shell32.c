/* Stand-in for shell32.dll, a Windows DLL that is not to be had here: just the two functions
   that the Cleanup window calls, built as libshell32.so, which Mono loads for Lib "shell32.dll".
   SHEmptyRecycleBinA empties this desktop's trash, the contents of files/ and info/ in
   ${XDG_DATA_HOME:-$HOME/.local/share}/Trash, whatever root path it is given. */
#define _XOPEN_SOURCE 500
#include <ftw.h>
#include <stdio.h>
#include <stdlib.h>

static int remove_entry(const char *path, const struct stat *sb, int type, struct FTW *ftw)
{
    return ftw->level > 0 ? remove(path) : 0;
}

int SHEmptyRecycleBinA(int hwnd, char *root_path, int flags)
{
    const char *data = getenv("XDG_DATA_HOME");
    const char *home = getenv("HOME");
    const char *parts[] = { "files", "info" };
    char trash[4096], path[4096 + 8];

    if (data && *data)
        snprintf(trash, sizeof trash, "%s/Trash", data);
    else
        snprintf(trash, sizeof trash, "%s/.local/share/Trash", home ? home : "");
    for (int i = 0; i < 2; i++) {
        snprintf(path, sizeof path, "%s/%s", trash, parts[i]);
        nftw(path, remove_entry, 16, FTW_DEPTH | FTW_PHYS);
    }
    return 0;
}

int SHUpdateRecycleBinIcon(void)
{
    return 0;
}
