/* Stand-in for the controller's native coredll.dll, not the library itself: only
 * GetModuleFileName, for the program that Mono runs. Built as libcoredll.so. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>

/* With a null module, writes the file of the program that Mono runs (its main assembly), at most
 * size - 1 characters and a NUL, and returns the length written; 0 when there is no main
 * assembly or a module is given. Mono's own calls are found in the running process. */
unsigned int GetModuleFileName(void *module, char *buffer, int size)
{
    void *(*get_main)(void) = (void *(*)(void))dlsym(RTLD_DEFAULT, "mono_assembly_get_main");
    void *(*get_image)(void *) = (void *(*)(void *))dlsym(RTLD_DEFAULT, "mono_assembly_get_image");
    const char *(*get_filename)(void *) = (const char *(*)(void *))dlsym(RTLD_DEFAULT, "mono_image_get_filename");
    void *assembly;
    const char *name;
    size_t len;

    if (module || size < 1 || !get_main || !get_image || !get_filename)
        return 0;
    assembly = get_main();
    if (!assembly)
        return 0;
    name = get_filename(get_image(assembly));
    if (!name)
        return 0;
    len = strlen(name);
    if (len > (size_t)size - 1)
        len = (size_t)size - 1;
    memcpy(buffer, name, len);
    buffer[len] = '\0';
    return (unsigned int)len;
}
