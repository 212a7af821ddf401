/* Stand-in for FZ-SharedData.dll (a native Windows DLL of the controller's platform): the mask of
   the through (live) image processing, kept here for the program's run. */
#include <stdint.h>

static uint32_t through_proc_mask;

int32_t SetThroughProcMask(uint32_t enabled)
{
    through_proc_mask = enabled;
    return 0;
}
