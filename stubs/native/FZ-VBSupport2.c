/* Stand-in for FZ-VBSupport2.dll (a native Windows DLL of the controller's platform): an option
   event sent to another core RA. This machine has one core RA (0), which is this program: an event
   for it is taken (0), one for any other core RA has no receiver (-1). */
#include <stdint.h>

int32_t RaiseOptionEvent(int32_t coreRANo, int32_t eventNo, int32_t parameter)
{
    return coreRANo == 0 ? 0 : -1;
}
