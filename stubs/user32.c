/*
 * Stand-in for the two USER32.DLL functions that ComInputHandler declares. The program's windows
 * here belong to X11, which has no Windows system menu: GetSystemMenu hands back the window
 * handle as the menu, and RemoveMenu reports success, so the close button is left to the window
 * manager.
 */
#include <stdint.h>

intptr_t GetSystemMenu(intptr_t hWnd, int bRevert)
{
    return hWnd;
}

int RemoveMenu(intptr_t hMenu, int nPosition, int wFlags)
{
    return hMenu != 0;
}
