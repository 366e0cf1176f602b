/* Stand-in for the TUI C library's header, used because the library is not on these machines:
   just the types, constants and functions that the generated programs use, for every target. */
#ifndef TUILIB_H
#define TUILIB_H

enum { label, simpletext, numbox, listbox, button, rectangle, checkbox, progressbar };

typedef struct tgui_Object {
    unsigned char x, y, width, height, color, state, type;
    char *caption, *data;
    void (*callback)(void *);
    struct tgui_Object *next;
} tgui_Object;

typedef struct tgui_Window {
    unsigned char x1, y1, x2, y2, color, basetype, quitflag;
    char *title;
    tgui_Object *firstobj;
} tgui_Window;

tgui_Window *newwindow(unsigned char x1, unsigned char y1, unsigned char x2, unsigned char y2,
                       unsigned char color, unsigned char basetype, char *title);
void addmenu(tgui_Window *win, char *text, void (*callback)(void *));
void addmenuitem(tgui_Window *win, unsigned char menu, char *text, void (*callback)(void *));
void showmenu(tgui_Window *win);
void processmenu(tgui_Window *win);
tgui_Object *newobject(unsigned char x, unsigned char y, unsigned char width, unsigned char height,
                       unsigned char color, unsigned char state, char *caption, char *data,
                       unsigned char type, tgui_Window *win, void (*callback)(void *));
void showallobjects(tgui_Window *win);
void processobj(tgui_Window *win, tgui_Object *obj);
void closewindow(tgui_Window *win);
unsigned char p4color(unsigned char color);
void bgc(unsigned char color);
void fgc(unsigned char color);

#endif
