/* Stand-in for Windows' advpack.dll (not to be had here): Mono loads it as libadvpack.so.
   IsNTAdmin answers nonzero only when the process runs as root (effective uid 0). */
#include <unistd.h>

int IsNTAdmin(int dwReserved, int *lpdwReserved)
{
    return geteuid() == 0;
}
