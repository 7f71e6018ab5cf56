/* Stand-in for the three user32 functions that Shades calls (GetWindowLong, SetWindowLong,
   SetLayeredWindowAttributes), for Mono on Linux where user32 does not exist. It keeps each
   window's long values (the extended style) and the alpha it was last given, and changes no
   real window. GetLayeredWindowAttributes reads that alpha back. */
#include <stdint.h>

#define MAXKEEP 256

static struct { intptr_t hwnd; int index; int value; } longs[MAXKEEP];
static struct { intptr_t hwnd; unsigned char alpha; int flags; } layers[MAXKEEP];
static int nlongs, nlayers;

static int findlong(intptr_t hwnd, int index)
{
    int i;
    for (i = 0; i < nlongs; i++)
        if (longs[i].hwnd == hwnd && longs[i].index == index)
            return i;
    return -1;
}

int GetWindowLong(intptr_t hwnd, int index)
{
    int i = findlong(hwnd, index);
    return i < 0 ? 0 : longs[i].value;
}

int SetWindowLong(intptr_t hwnd, int index, int value)
{
    int i = findlong(hwnd, index), previous = 0;
    if (i < 0) {
        i = nlongs < MAXKEEP ? nlongs++ : 0;
        longs[i].hwnd = hwnd;
        longs[i].index = index;
    } else {
        previous = longs[i].value;
    }
    longs[i].value = value;
    return previous;
}

static int findlayer(intptr_t hwnd)
{
    int i;
    for (i = 0; i < nlayers; i++)
        if (layers[i].hwnd == hwnd)
            return i;
    return -1;
}

int SetLayeredWindowAttributes(intptr_t hwnd, int key, unsigned char alpha, int flags)
{
    int i = findlayer(hwnd);
    if (i < 0) {
        i = nlayers < MAXKEEP ? nlayers++ : 0;
        layers[i].hwnd = hwnd;
    }
    layers[i].alpha = alpha;
    layers[i].flags = flags;
    return 1;
}

int GetLayeredWindowAttributes(intptr_t hwnd, int *key, unsigned char *alpha, int *flags)
{
    int i = findlayer(hwnd);
    if (i < 0)
        return 0;
    if (key) *key = 0;
    if (alpha) *alpha = layers[i].alpha;
    if (flags) *flags = layers[i].flags;
    return 1;
}
