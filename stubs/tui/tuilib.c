/* Stand-in for the TUI C library, used because the library is not on these machines. It holds just
   what the generated programs call, in the plainest form: the window and its objects are kept and
   drawn as text, and processmenu ends the program's main loop. */
#include <stddef.h>
#include <stdlib.h>
#include <conio.h>
#include "tuilib.h"

tgui_Window *newwindow(unsigned char x1, unsigned char y1, unsigned char x2, unsigned char y2,
                       unsigned char color, unsigned char basetype, char *title)
{
    tgui_Window *win = calloc(1, sizeof(tgui_Window));
    win->x1 = x1; win->y1 = y1; win->x2 = x2; win->y2 = y2;
    win->color = color; win->basetype = basetype; win->title = title;
    cputsxy(x1, y1, title);
    return win;
}

void addmenu(tgui_Window *win, char *text, void (*callback)(void *))
{
    (void)callback;
    cputsxy(win->x1, win->y1 + 1, text);
}

void addmenuitem(tgui_Window *win, unsigned char menu, char *text, void (*callback)(void *))
{
    (void)win; (void)menu; (void)text; (void)callback;
}

void showmenu(tgui_Window *win)
{
    (void)win;
}

void processmenu(tgui_Window *win)
{
    win->quitflag = 1;
}

tgui_Object *newobject(unsigned char x, unsigned char y, unsigned char width, unsigned char height,
                       unsigned char color, unsigned char state, char *caption, char *data,
                       unsigned char type, tgui_Window *win, void (*callback)(void *))
{
    tgui_Object *obj = calloc(1, sizeof(tgui_Object));
    obj->x = x; obj->y = y; obj->width = width; obj->height = height; obj->color = color;
    obj->state = state; obj->caption = caption; obj->data = data; obj->type = type;
    obj->callback = callback;
    obj->next = win->firstobj;
    win->firstobj = obj;
    return obj;
}

void showallobjects(tgui_Window *win)
{
    tgui_Object *obj;
    for (obj = win->firstobj; obj != NULL; obj = obj->next) {
        cputsxy(win->x1 + obj->x, win->y1 + obj->y, obj->caption);
    }
}

void processobj(tgui_Window *win, tgui_Object *obj)
{
    (void)win; (void)obj;
}

void closewindow(tgui_Window *win)
{
    tgui_Object *obj;
    while ((obj = win->firstobj) != NULL) {
        win->firstobj = obj->next;
        free(obj);
    }
    free(win);
}

#ifdef __PLUS4__
unsigned char p4color(unsigned char color)
{
    return color;
}
#endif

#ifdef __ATMOS__
void bgc(unsigned char color)
{
    bgcolor(color);
}

void fgc(unsigned char color)
{
    textcolor(color);
}
#endif
