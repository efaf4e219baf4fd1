/*
 * Stand-in for Windows' user32.dll, for running the launcher on Mono off Windows.
 * Built as libuser32.so into the exe's folder, where Mono looks for "user32.dll".
 * Only the functions that the launcher calls: a hotkey table, a foreground window
 * that stands for the launched program's window, MoveWindow reported on stderr,
 * and virtual key to scan code for the keys the launcher reads.
 */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

#define MAX_HOTKEYS 64
#define LAUNCHED_WINDOW ((intptr_t)0x7e57)

static struct { intptr_t hwnd; int id, mods, vk; } hotkeys[MAX_HOTKEYS];
static int hotkey_count;

/* A combination that is registered already, by any window, is refused. */
int RegisterHotKey(intptr_t hwnd, int id, int mods, int vk)
{
    for (int i = 0; i < hotkey_count; i++)
        if (hotkeys[i].mods == mods && hotkeys[i].vk == vk)
            return 0;
    if (hotkey_count == MAX_HOTKEYS)
        return 0;
    hotkeys[hotkey_count].hwnd = hwnd;
    hotkeys[hotkey_count].id = id;
    hotkeys[hotkey_count].mods = mods;
    hotkeys[hotkey_count].vk = vk;
    hotkey_count++;
    return 1;
}

int UnregisterHotKey(intptr_t hwnd, int id)
{
    for (int i = 0; i < hotkey_count; i++)
        if (hotkeys[i].hwnd == hwnd && hotkeys[i].id == id) {
            hotkeys[i] = hotkeys[--hotkey_count];
            return 1;
        }
    return 0;
}

intptr_t GetForegroundWindow(void)
{
    return LAUNCHED_WINDOW;
}

int MoveWindow(intptr_t hwnd, int x, int y, int width, int height, int repaint)
{
    (void)repaint;
    fprintf(stderr, "MoveWindow %ld %d,%d %dx%d\n", (long)hwnd, x, y, width, height);
    return hwnd == LAUNCHED_WINDOW;
}

/* Map type 0: virtual key to scan code, on the US keyboard layout. */
int MapVirtualKey(int vk, int map_type)
{
    static const char *rows[] = { "QWERTYUIOP", "ASDFGHJKL", "ZXCVBNM" };
    static const int first[] = { 16, 30, 44 };
    const char *at;

    if (map_type != 0)
        return 0;
    for (int r = 0; r < 3; r++)
        if (vk >= 'A' && vk <= 'Z' && (at = strchr(rows[r], vk)) != NULL)
            return first[r] + (int)(at - rows[r]);
    switch (vk) {
    case 0xBA: return 39; /* ; */
    case 0xBC: return 51; /* , */
    case 0xBE: return 52; /* . */
    case 0xBF: return 53; /* / */
    }
    if (vk >= 0x70 && vk <= 0x79) /* F1 to F10 */
        return 59 + vk - 0x70;
    return 0;
}
