/* Stand-in for the controller's native PACSDK.dll, not the library itself: it reads the microSD
 * card's partition from the device file (PACNET_DEVICE, else pac-device.txt in the current
 * directory), as the PACNET stand-in does. Built as libPACSDK.so. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* Copies the value of key from the device file into value; returns 0 when it is missing or empty. */
static int device_get(const char *key, char *value, size_t size)
{
    const char *path = getenv("PACNET_DEVICE");
    char line[512];
    size_t len = strlen(key);
    FILE *file = fopen(path && *path ? path : "pac-device.txt", "r");

    value[0] = '\0';
    if (!file)
        return 0;
    while (fgets(line, sizeof line, file))
        if (strncmp(line, key, len) == 0 && line[len] == '=') {
            line[strcspn(line, "\r\n")] = '\0';
            snprintf(value, size, "%s", line + len + 1);
            break;
        }
    fclose(file);
    return value[0] != '\0';
}

/* Widens text into the caller's UTF-16 buffer, ending in a NUL. */
static void put_utf16(unsigned short *buffer, const char *text)
{
    while (*text)
        *buffer++ = (unsigned char)*text++;
    *buffer = 0;
}

/* While a partition is mounted, writes its name, file system and volume name (a folder path:
 * a backslash and the volume's name) and returns true; with nothing mounted writes nothing. */
int _pac_get_partition_info(unsigned short *partName, unsigned short *fileSys, unsigned short *volName)
{
    char value[256];

    if (!device_get("SDMounted", value, sizeof value))
        return 0;
    put_utf16(partName, value);
    device_get("SDFileSystem", value, sizeof value);
    put_utf16(fileSys, value);
    value[0] = '\\';
    device_get("SDVolumeName", value + 1, sizeof value - 1);
    put_utf16(volName, value);
    return 1;
}
