/* Stand-in for the Windows functions that the programs declare from user32 and kernel32.
   Built into libwinapi.so; each program's .exe.config maps the DLL names onto it with <dllmap>.
   There are no native windows under Mono's WinForms: the system menu is kept here as the
   six standard items of a window that has a Close item, and a request that would end the
   session is written to standard error and nothing more is done. */
#define _GNU_SOURCE
#include <stdio.h>
#include <unistd.h>
#include <sys/syscall.h>

#define MF_BYPOSITION 0x400
static const int sysmenu_ids[] = { 0xF120, 0xF010, 0xF000, 0xF020, 0xF030, 0xF060 };
#define SYSMENU_ITEMS 6
#define MAX_MENUS 64
static long menus[MAX_MENUS];
static int removed[MAX_MENUS][SYSMENU_ITEMS];

static int menu_slot(long hmenu)
{
    for (int i = 0; i < MAX_MENUS; i++)
        if (menus[i] == hmenu) return i;
    return -1;
}

/* The window's system menu; bRevert restores it and returns NULL, as Windows does. */
int GetSystemMenu(int hwnd, int bRevert)
{
    long hmenu = (long)hwnd ^ 0x5EAD;
    int slot = menu_slot(hmenu);
    if (slot < 0)
        for (slot = 0; slot < MAX_MENUS && menus[slot]; slot++) ;
    if (slot >= MAX_MENUS) return 0;
    menus[slot] = hmenu;
    if (bRevert) {
        for (int i = 0; i < SYSMENU_ITEMS; i++) removed[slot][i] = 0;
        return 0;
    }
    return (int)hmenu;
}

/* Nonzero when the item was there and is now removed. */
int RemoveMenu(int hMenu, int nPosition, int wFlags)
{
    int slot = menu_slot(hMenu);
    if (hMenu == 0 || slot < 0) return 0;
    int left = -1;
    for (int i = 0; i < SYSMENU_ITEMS; i++) {
        if (removed[slot][i]) continue;
        left++;
        if ((wFlags & MF_BYPOSITION) ? left == nPosition : sysmenu_ids[i] == nPosition) {
            removed[slot][i] = 1;
            return 1;
        }
    }
    return 0;
}

int ExitWindowsEx(int uFlags, int dwReserved)
{
    fprintf(stderr, "ExitWindowsEx requested: flags=%d reserved=%d\n", uFlags, dwReserved);
    fflush(stderr);
    return 1;
}

typedef int (*enum_proc)(void *hwnd, void *lp);

/* No native window belongs to any thread here: nothing is enumerated. */
int EnumThreadWindows(int tid, enum_proc proc, void *lp) { return 0; }
int EnumChildWindows(void *hwnd, enum_proc proc, void *lp) { return 0; }
int GetClassName(void *hwnd, char *buffer, int buflen) { if (buflen > 0) buffer[0] = 0; return 0; }
int SetWindowText(void *hwnd, const char *text) { return 0; }

int GetCurrentThreadId(void) { return (int)syscall(SYS_gettid); }
