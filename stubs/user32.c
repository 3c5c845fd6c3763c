/* Stand-in for the five user32 functions that Form1 declares, on the stand-in desktop:
   a folder named by STUB_DESKTOP (default /tmp/stub-desktop) holding one file a top-level
   window, named by its handle, with the lines: class, caption, owner program, address. */
#include <dirent.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static const char *desktop(void)
{
    const char *dir = getenv("STUB_DESKTOP");
    return dir ? dir : "/tmp/stub-desktop";
}

/* The smallest window handle above after, or 0 when there is none. */
static int next_window(int after)
{
    DIR *dir = opendir(desktop());
    struct dirent *entry;
    int next = 0;
    if (!dir)
        return 0;
    while ((entry = readdir(dir))) {
        char *end;
        long handle = strtol(entry->d_name, &end, 10);
        if (*end == '\0' && handle > after && (next == 0 || handle < next))
            next = (int)handle;
    }
    closedir(dir);
    return next;
}

/* Copies line number of the window's file (0 = class, 1 = caption) into buffer. */
static int read_line(int hwnd, int number, char *buffer, int size)
{
    char path[4096], line[1024];
    FILE *file;
    int copied = 0, read = 0;
    snprintf(path, sizeof path, "%s/%d", desktop(), hwnd);
    file = fopen(path, "r");
    if (!file)
        return 0;
    while (read <= number && fgets(line, sizeof line, file))
        read++;
    fclose(file);
    if (read <= number)
        line[0] = '\0';
    line[strcspn(line, "\r\n")] = '\0';
    if (size > 0) {
        copied = (int)strlen(line) < size - 1 ? (int)strlen(line) : size - 1;
        memcpy(buffer, line, copied);
        buffer[copied] = '\0';
    }
    return copied;
}

int FindWindowA(const char *class_name, const char *window_name)
{
    char buffer[1024];
    int hwnd;
    (void)window_name;
    for (hwnd = next_window(0); hwnd; hwnd = next_window(hwnd))
        if (read_line(hwnd, 0, buffer, sizeof buffer) && strcmp(buffer, class_name) == 0)
            return hwnd;
    return 0;
}

int GetWindow(int hwnd, int command)
{
    return command == 2 ? next_window(hwnd) : 0;
}

int GetClassNameA(int hwnd, char *buffer, int size)
{
    return read_line(hwnd, 0, buffer, size);
}

int GetWindowTextA(int hwnd, char *buffer, int size)
{
    return read_line(hwnd, 1, buffer, size);
}

int SendMessageA(int hwnd, int message, int wparam, int lparam)
{
    char path[4096];
    (void)wparam;
    (void)lparam;
    if (message == 0x10) {
        snprintf(path, sizeof path, "%s/%d", desktop(), hwnd);
        unlink(path);
    }
    return 0;
}
