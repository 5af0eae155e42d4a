/*
 * Stand-in for the three functions of Windows' user32 that clsWindowMessaging declares.
 * Built as libuser32.so, which Mono loads for Lib "user32".
 *
 * USER32_WINDOWS names a file of open windows, one line each: handle, class and title, separated
 * by tabs (client-session.sh writes it). USER32_MESSAGES names the file that posted messages are
 * appended to, one line each: handle, message id, wParam and lParam.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* One id in 0xC000-0xFFFF for each name, the same in every process (FNV-1a hash of the name). */
unsigned int RegisterWindowMessageA(const char *name)
{
    uint32_t hash = 2166136261u;
    if (name == NULL || *name == '\0')
        return 0;
    for (; *name; name++)
        hash = (hash ^ (unsigned char)*name) * 16777619u;
    return 0xC000 + hash % 0x4000;
}

/* The handle of the first open window with this class and title; NULL matches any. */
intptr_t FindWindowA(const char *className, const char *windowName)
{
    char line[1024];
    intptr_t found = 0;
    const char *path = getenv("USER32_WINDOWS");
    FILE *f = path ? fopen(path, "r") : NULL;
    if (f == NULL)
        return 0;
    while (found == 0 && fgets(line, sizeof line, f)) {
        char *cls, *title;
        line[strcspn(line, "\r\n")] = '\0';
        cls = strchr(line, '\t');
        if (cls == NULL)
            continue;
        *cls++ = '\0';
        title = strchr(cls, '\t');
        if (title != NULL)
            *title++ = '\0';
        else
            title = "";
        if ((className == NULL || strcmp(className, cls) == 0) &&
            (windowName == NULL || strcmp(windowName, title) == 0))
            found = (intptr_t)strtoll(line, NULL, 10);
    }
    fclose(f);
    return found;
}

/* Delivers by appending the message to the log; non-zero when it was written. */
intptr_t PostMessageA(intptr_t hwnd, intptr_t msg, int wParam, int lParam)
{
    const char *path = getenv("USER32_MESSAGES");
    FILE *f = path ? fopen(path, "a") : NULL;
    if (f == NULL)
        return 0;
    fprintf(f, "%ld %ld %d %d\n", (long)hwnd, (long)msg, wParam, lParam);
    fclose(f);
    return 1;
}
