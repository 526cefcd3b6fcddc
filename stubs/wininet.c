/* Stand-in for Windows' wininet.dll: only InternetGetConnectedState, which
   VelerSoftware_GeneralPlugin_Connecter_Internet.IsConnected calls. Built as libwininet.so,
   where Mono looks for "wininet.dll". Connected when a network interface other than loopback
   is up; *flags then holds INTERNET_CONNECTION_LAN. */
#include <ifaddrs.h>
#include <net/if.h>

int InternetGetConnectedState(int *flags, int reserved)
{
    struct ifaddrs *list, *i;
    int up = 0;
    (void)reserved;
    if (getifaddrs(&list) == 0) {
        for (i = list; i; i = i->ifa_next)
            if ((i->ifa_flags & IFF_UP) && !(i->ifa_flags & IFF_LOOPBACK))
                up = 1;
        freeifaddrs(list);
    }
    *flags = up ? 0x02 : 0;
    return up;
}
