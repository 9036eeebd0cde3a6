/* Stand-in for Windows' user32.dll, built as libuser32.so so that Mono's P/Invoke finds it for
   "user32". It holds the three entry points that Tulipcast calls: window longs are kept in memory,
   and the layered attributes a window is given are written to standard error. It draws nothing. */
#include <stdio.h>
#include <stdlib.h>

#define GWL_EXSTYLE (-20)
#define WS_EX_LAYERED 0x80000

struct window_long {
    int hWnd, nIndex, value;
    struct window_long *next;
};

static struct window_long *longs;

static struct window_long *find(int hWnd, int nIndex)
{
    struct window_long *l;
    for (l = longs; l; l = l->next)
        if (l->hWnd == hWnd && l->nIndex == nIndex)
            return l;
    return NULL;
}

int GetWindowLongA(int hWnd, int nIndex)
{
    struct window_long *l = find(hWnd, nIndex);
    return l ? l->value : 0;
}

int SetWindowLongA(int hWnd, int nIndex, int dwNewLong)
{
    struct window_long *l = find(hWnd, nIndex);
    int previous;
    if (!l) {
        l = calloc(1, sizeof *l);
        if (!l)
            return 0;
        l->hWnd = hWnd;
        l->nIndex = nIndex;
        l->next = longs;
        longs = l;
    }
    previous = l->value;
    l->value = dwNewLong;
    return previous;
}

/* Has no effect until the window's extended style holds WS_EX_LAYERED. The style is read with
   find, not GetWindowLongA, which Mono's own libMonoSupportW.so also exports. */
int SetLayeredWindowAttributes(int hWnd, int crKey, int bAlpha, int dwFlags)
{
    struct window_long *style = find(hWnd, GWL_EXSTYLE);
    if (!style || !(style->value & WS_EX_LAYERED))
        return 0;
    fprintf(stderr, "SetLayeredWindowAttributes window=0x%X colorkey=%06X alpha=%d flags=%d\n",
            (unsigned)hWnd, (unsigned)crKey, bAlpha, dwFlags);
    fflush(stderr);
    return 1;
}
