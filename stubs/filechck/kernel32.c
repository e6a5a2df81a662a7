/* Stand-in for the three kernel32.dll calls clsProductActivation uses to load the licensing
 * library: LoadLibrary, GetProcAddress and FreeLibrary, over dlopen/dlsym/dlclose.
 * A Windows library name "x.dll" (bare or with a directory) loads "libx.so" from that
 * directory, or from the directory of this shim when no directory is given. */
#define _GNU_SOURCE
#include <ctype.h>
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>

void *LoadLibrary(const char *name)
{
    char dir[4096] = "", path[4096], stem[256];
    const char *base, *slash;
    size_t n;
    Dl_info self;
    void *h;

    if (name == NULL || *name == '\0')
        return NULL;
    slash = strrchr(name, '/');
    if (strrchr(name, '\\') > slash)
        slash = strrchr(name, '\\');
    base = slash ? slash + 1 : name;
    if (slash)
        snprintf(dir, sizeof dir, "%.*s", (int)(slash - name), name);
    else if (dladdr((void *)LoadLibrary, &self) && self.dli_fname && strrchr(self.dli_fname, '/'))
        snprintf(dir, sizeof dir, "%.*s", (int)(strrchr(self.dli_fname, '/') - self.dli_fname), self.dli_fname);

    n = strlen(base);
    if (n > 4 && n < sizeof stem + 4 && strcasecmp(base + n - 4, ".dll") == 0) {
        for (size_t i = 0; i < n - 4; i++)
            stem[i] = (char)tolower((unsigned char)base[i]);
        stem[n - 4] = '\0';
        snprintf(path, sizeof path, "%s%slib%s.so", dir, *dir ? "/" : "", stem);
        if ((h = dlopen(path, RTLD_NOW | RTLD_LOCAL)) != NULL)
            return h;
    }
    return dlopen(name, RTLD_NOW | RTLD_LOCAL);
}

void *LoadLibraryA(const char *name)
{
    return LoadLibrary(name);
}

void *GetProcAddress(void *module, const char *procName)
{
    if (module == NULL || procName == NULL)
        return NULL;
    return dlsym(module, procName);
}

int FreeLibrary(void *module)
{
    if (module == NULL)
        return 0;
    return dlclose(module) == 0;
}
