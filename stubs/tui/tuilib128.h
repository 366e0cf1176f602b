/* Stand-in for the TUI C library's header of one target: the same as tuilib.h. */
#include "tuilib.h"
