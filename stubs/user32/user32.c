/* Stand-in for Windows' user32.dll under Mono: a plain window class style store.
 * Exports only SetClassLongA and GetClassLongA, which Form3 and Form5 call to add a
 * drop shadow. GetClassLongA returns what SetClassLongA last stored for that window
 * and index (0 before); SetClassLongA returns the value it replaces. */
#define SLOTS 256

static struct { int hwnd, index, value, used; } slots[SLOTS];

static int find(int hwnd, int index, int add)
{
    int i;
    for (i = 0; i < SLOTS; i++)
        if (slots[i].used && slots[i].hwnd == hwnd && slots[i].index == index)
            return i;
    if (!add)
        return -1;
    for (i = 0; i < SLOTS; i++)
        if (!slots[i].used) {
            slots[i].used = 1;
            slots[i].hwnd = hwnd;
            slots[i].index = index;
            slots[i].value = 0;
            return i;
        }
    return -1;
}

int GetClassLongA(int hwnd, int index)
{
    int i = find(hwnd, index, 0);
    return i < 0 ? 0 : slots[i].value;
}

int SetClassLongA(int hwnd, int index, int value)
{
    int i = find(hwnd, index, 1), old;
    if (i < 0)
        return 0;
    old = slots[i].value;
    slots[i].value = value;
    return old;
}
