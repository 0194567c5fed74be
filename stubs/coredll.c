/* Stand-in for the controller's native coredll.dll, not the library itself: only
 * GetModuleFileName, for the running process. Built as libcoredll.so. */
#include <unistd.h>

/* With a null module, writes the path of the running process's executable, at most size - 1
 * characters and a NUL, and returns its length; 0 when that fails. */
unsigned int GetModuleFileName(void *module, char *buffer, int size)
{
    ssize_t len;

    if (module || size < 1)
        return 0;
    len = readlink("/proc/self/exe", buffer, size - 1);
    if (len < 0)
        return 0;
    buffer[len] = '\0';
    return (unsigned int)len;
}
