/* Stand-in for the licence library OSLicence.dll (a native Windows DLL of the controller's
   platform). There is no licence server here: every query finds no licence and every
   install is refused. */
#include <stddef.h>

int Install(const char *productCode, int lang, unsigned int flg, const char *mode,
            const char *str, const char *msg, const char *ln, void *hwnd)
{
    return -1;
}

int GetLicenceNumber(const char *productCode, char *ln)
{
    return 0;
}

int GetInstallationInfo(const char *productCode, int infoType, char *info)
{
    return 0;
}
