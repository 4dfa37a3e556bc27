/* Stand-in for Windows' iphlpapi.dll: SendARP, looked up on this machine. An address of one of
   its interfaces gives that interface's hardware address; another address gives its entry in
   the kernel's neighbour (ARP) table, /proc/net/arp. Addresses come in network byte order. */
#include <arpa/inet.h>
#include <ifaddrs.h>
#include <netpacket/packet.h>
#include <stdint.h>
#include <stdio.h>
#include <string.h>

#define ERROR_BAD_NET_NAME 67
#define ATF_COM 0x2 /* a complete entry of /proc/net/arp */

static int interface_address(uint32_t address, unsigned char mac[6])
{
    struct ifaddrs *all, *ip, *link;
    int found = 0;
    if (getifaddrs(&all))
        return 0;
    for (ip = all; ip && !found; ip = ip->ifa_next)
        if (ip->ifa_addr && ip->ifa_addr->sa_family == AF_INET &&
            ((struct sockaddr_in *)ip->ifa_addr)->sin_addr.s_addr == address)
            for (link = all; link && !found; link = link->ifa_next)
                if (link->ifa_addr && link->ifa_addr->sa_family == AF_PACKET && !strcmp(link->ifa_name, ip->ifa_name)) {
                    memcpy(mac, ((struct sockaddr_ll *)link->ifa_addr)->sll_addr, 6);
                    found = 1;
                }
    freeifaddrs(all);
    return found;
}

static int neighbour_address(uint32_t address, unsigned char mac[6])
{
    FILE *table = fopen("/proc/net/arp", "r");
    char line[256], ip[64];
    unsigned flags, m[6];
    int found = 0;
    if (!table)
        return 0;
    while (!found && fgets(line, sizeof line, table))
        if (sscanf(line, "%63s %*x %x %x:%x:%x:%x:%x:%x", ip, &flags, &m[0], &m[1], &m[2], &m[3], &m[4], &m[5]) == 8 &&
            (flags & ATF_COM) && inet_addr(ip) == address) {
            for (int i = 0; i < 6; i++)
                mac[i] = m[i];
            found = 1;
        }
    fclose(table);
    return found;
}

uint32_t SendARP(uint32_t dest_ip, uint32_t src_ip, void *mac_address, uint32_t *physical_address_length)
{
    unsigned char mac[6];
    if (!interface_address(dest_ip, mac) && !neighbour_address(dest_ip, mac))
        return ERROR_BAD_NET_NAME;
    memcpy(mac_address, mac, 6);
    *physical_address_length = 6;
    return 0;
}
