/*
 * Stand-in for Windows' shell32.dll, for running the launcher on Mono off Windows.
 * Built as libshell32.so and libShell32.so into the exe's folder, the names Mono
 * looks for "shell32.dll" and "Shell32".
 */
#include <stdint.h>

/* No icon: a made-up handle would crash Mono, and the launcher falls back to its default icon. */
intptr_t ExtractIcon(intptr_t instance, const char *file, int index)
{
    (void)instance; (void)file; (void)index;
    return 0;
}

/* The user takes the icon shown: the file and index handed in are kept. */
int PickIconDlg(intptr_t owner, uint16_t *file, unsigned max_file, int *index)
{
    (void)owner; (void)file; (void)max_file; (void)index;
    return 1;
}
