/* Stand-in for CashDrawer.dll, the board's two cash-drawer ports (used by NorvaVio).
   fnPxCashDrawerOpen opens drawer 1 or 2, fnPxGetCashDrawerStatus tells whether it is open; other
   drawer numbers fail. Nobody here pushes a drawer shut. */
static int opened[3];

static int known(short drawer) { return drawer == 1 || drawer == 2; }

int Initial_CashDrawer(void) { return 1; }
int fnPxCashDrawerOpen(short drawer) { return known(drawer) && (opened[drawer] = 1); }
int fnPxGetCashDrawerStatus(short drawer) { return known(drawer) && opened[drawer]; }
