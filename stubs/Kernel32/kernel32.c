/* Stand-in for the KERNEL32 functions that 010 (FcSettings) declares, for Mono off Windows,
   where a dllmap in FcElneroProvider.dll.config points KERNEL32.DLL here. Not Windows: a plain
   ini reader ([section], key=value, ';' comments) and the last error it set.
   Build: gcc -shared -fPIC -o libkernel32.so kernel32.c */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static int last_error;

static char *trim(char *s)
{
    char *end = s + strlen(s);
    while (isspace((unsigned char)*s)) s++;
    while (end > s && isspace((unsigned char)end[-1])) *--end = 0;
    return s;
}

static int copy_out(const char *value, char *ret, int size)
{
    if (size <= 0) return 0;
    strncpy(ret, value ? value : "", size - 1);
    ret[size - 1] = 0;
    return (int)strlen(ret);
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    char line[1024], section[256] = "";
    FILE *f = fopen(file, "r");
    last_error = f ? 0 : 2;
    while (f && fgets(line, sizeof line, f)) {
        char *s = trim(line), *eq = strchr(s, '=');
        if (*s == '[' && strchr(s, ']')) { *strchr(s, ']') = 0; snprintf(section, sizeof section, "%s", trim(s + 1)); }
        else if (*s != ';' && eq && !strcasecmp(section, app)) {
            *eq = 0;
            if (!strcasecmp(trim(s), key)) { fclose(f); return copy_out(trim(eq + 1), ret, size); }
        }
    }
    if (f) fclose(f);
    return copy_out(def, ret, size);
}

int GetLastError(void) { return last_error; }

int FormatMessageA(int flags, void *source, int id, int lang, char *buf, int size, void *args)
{
    return size > 0 ? snprintf(buf, size, "error %d", id) : 0;
}
