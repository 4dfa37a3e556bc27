/* Stand-in for Windows' wlanapi.dll: the WLAN service and a Wi-Fi adapter, which these
   machines lack. It reports one Wi-Fi interface whose networks it reads from the text file
   named by the environment variable WLAN_NETWORKS, one network a line: signal quality (0-100),
   cipher number (DOT11_CIPHER_ALGORITHM), then the SSID, the rest of the line (at most 32
   bytes). A '*' at the start of a line marks the network the interface is connected to. With
   WLAN_NETWORKS unset it reports no interface. Layouts are those of wlanapi.h. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define ERROR_FILE_NOT_FOUND 2
#define WLAN_AVAILABLE_NETWORK_CONNECTED 1

typedef struct { uint32_t number_of_items, index; } list_header;

typedef struct {
    uint8_t guid[16];
    uint16_t description[256];
    uint32_t state;
} interface_info;

typedef struct {
    uint16_t profile_name[256];
    uint32_t ssid_length;
    uint8_t ssid[32];
    uint32_t bss_type, number_of_bssids, connectable, not_connectable_reason;
    uint32_t number_of_phy_types, phy_types[8], more_phy_types;
    uint32_t signal_quality, security_enabled, auth_algorithm, cipher_algorithm, flags, reserved;
} available_network;

static int client;

uint32_t WlanOpenHandle(uint32_t client_version, void *reserved, uint32_t *negotiated_version, void **handle)
{
    *negotiated_version = client_version;
    *handle = &client;
    return 0;
}

uint32_t WlanCloseHandle(void *handle, void *reserved)
{
    return 0;
}

void WlanFreeMemory(void *memory)
{
    free(memory);
}

uint32_t WlanEnumInterfaces(void *handle, void *reserved, list_header **list)
{
    uint32_t count = getenv("WLAN_NETWORKS") ? 1 : 0;
    *list = calloc(1, sizeof **list + count * sizeof(interface_info));
    (*list)->number_of_items = count;
    if (count) {
        interface_info *adapter = (interface_info *)(*list + 1);
        const char *name = "Wi-Fi stand-in";
        adapter->guid[0] = 1;
        for (int i = 0; name[i]; i++)
            adapter->description[i] = name[i];
        adapter->state = 1; /* connected */
    }
    return 0;
}

uint32_t WlanGetAvailableNetworkList(void *handle, const void *interface_guid, uint32_t flags, void *reserved,
                                     list_header **list)
{
    const char *path = getenv("WLAN_NETWORKS");
    FILE *file = path ? fopen(path, "r") : NULL;
    char line[256];
    unsigned signal, cipher;
    int ssid_start, connected;
    if (!file)
        return ERROR_FILE_NOT_FOUND;
    *list = calloc(1, sizeof **list);
    while (fgets(line, sizeof line, file)) {
        connected = line[0] == '*';
        if (sscanf(line + connected, "%u %u %n", &signal, &cipher, &ssid_start) < 2)
            continue;
        ssid_start += connected;
        line[strcspn(line, "\r\n")] = 0;
        size_t length = strlen(line + ssid_start);
        if (length > 32)
            length = 32;
        *list = realloc(*list, sizeof **list + ((*list)->number_of_items + 1) * sizeof(available_network));
        available_network *network = (available_network *)(*list + 1) + (*list)->number_of_items++;
        memset(network, 0, sizeof *network);
        network->ssid_length = length;
        memcpy(network->ssid, line + ssid_start, length);
        network->bss_type = 1; /* infrastructure */
        network->number_of_bssids = 1;
        network->connectable = 1;
        network->signal_quality = signal;
        network->security_enabled = cipher != 0;
        network->cipher_algorithm = cipher;
        network->flags = connected ? WLAN_AVAILABLE_NETWORK_CONNECTED : 0;
    }
    fclose(file);
    return 0;
}
