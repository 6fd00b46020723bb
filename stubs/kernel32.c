/*
 * Stand-in for the two kernel32 profile calls that Form1 declares, GetPrivateProfileSectionA and
 * WritePrivateProfileSectionW: Windows has them, this machine does not. Built as libkernel32.so
 * beside config.exe, where Mono looks for Lib "kernel32". It works on the real file: "\" in a
 * path is read as "/", and a section name matches its [header] without regard to case.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* The whole file as a NUL-ended string, or NULL when it cannot be read. */
static char *load(const char *path)
{
    FILE *f = fopen(path, "rb");
    char *text;
    long len;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    len = ftell(f);
    rewind(f);
    text = malloc(len + 1);
    text[fread(text, 1, len, f)] = '\0';
    fclose(f);
    return text;
}

static char *unix_path(const char *path)
{
    char *p, *copy = strdup(path);
    for (p = copy; *p; p++)
        if (*p == '\\')
            *p = '/';
    return copy;
}

/* The length of the line at line, without its line end. */
static size_t line_length(const char *line)
{
    size_t n = strcspn(line, "\n");
    return n > 0 && line[n - 1] == '\r' ? n - 1 : n;
}

/* The start of the next line, or of the terminating NUL. */
static const char *next_line(const char *line)
{
    const char *end = strchr(line, '\n');
    return end ? end + 1 : line + strlen(line);
}

/* Whether the line is a [header]; with a name, whether it is that section's header. */
static int is_header(const char *line, const char *name)
{
    size_t n = line_length(line);
    while (n > 0 && (*line == ' ' || *line == '\t'))
        line++, n--;
    while (n > 0 && (line[n - 1] == ' ' || line[n - 1] == '\t'))
        n--;
    if (n < 2 || line[0] != '[' || line[n - 1] != ']')
        return 0;
    return !name || (strlen(name) == n - 2 && strncasecmp(line + 1, name, n - 2) == 0);
}

/* The first line of the named section's body, or NULL when the file has no such section. */
static const char *find_section(const char *text, const char *name)
{
    const char *line;
    for (line = text; *line; line = next_line(line))
        if (is_header(line, name))
            return next_line(line);
    return NULL;
}

/*
 * Copies each non-blank line of the section into buffer, each followed by a NUL, and a second NUL
 * after the last. Returns the count of characters copied, the final NUL left out. A list longer
 * than size is cut to fit and still ends with two NULs, and the count is then size - 2.
 */
int GetPrivateProfileSectionA(const char *app, char *buffer, int size, const char *file)
{
    char *path, *text;
    const char *line;
    int count = 0;
    if (size < 2)
        return 0;
    path = unix_path(file);
    text = load(path);
    line = text ? find_section(text, app) : NULL;
    free(path);
    for (; line && *line && !is_header(line, NULL); line = next_line(line)) {
        int n = line_length(line);
        if (n == 0)
            continue;
        if (count + n + 2 > size) {
            if (count < size - 2)
                memcpy(buffer + count, line, size - 2 - count);
            buffer[size - 2] = buffer[size - 1] = '\0';
            free(text);
            return size - 2;
        }
        memcpy(buffer + count, line, n);
        count += n;
        buffer[count++] = '\0';
    }
    buffer[count] = '\0';
    if (count == 0)
        buffer[1] = '\0';
    free(text);
    return count;
}

/* Writes count units of UTF-16 text as UTF-8, NUL-ended, and returns its length in bytes. */
static size_t put_utf8(char *out, const unsigned short *in, size_t count)
{
    size_t n = 0, i;
    for (i = 0; i < count; i++) {
        unsigned long c = in[i];
        if (c >= 0xD800 && c < 0xDC00 && in[i + 1] >= 0xDC00 && in[i + 1] < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (in[++i] - 0xDC00);
        if (c < 0x80) {
            out[n++] = c;
        } else if (c < 0x800) {
            out[n++] = 0xC0 | c >> 6;
            out[n++] = 0x80 | (c & 0x3F);
        } else if (c < 0x10000) {
            out[n++] = 0xE0 | c >> 12;
            out[n++] = 0x80 | (c >> 6 & 0x3F);
            out[n++] = 0x80 | (c & 0x3F);
        } else {
            out[n++] = 0xF0 | c >> 18;
            out[n++] = 0x80 | (c >> 12 & 0x3F);
            out[n++] = 0x80 | (c >> 6 & 0x3F);
            out[n++] = 0x80 | (c & 0x3F);
        }
    }
    out[n] = '\0';
    return n;
}

static size_t utf16_length(const unsigned short *s)
{
    size_t n = 0;
    while (s[n])
        n++;
    return n;
}

/*
 * Replaces the lines of the section with the entries, a NUL-separated list ended by a second NUL.
 * Where the section is missing, its [header] and the entries are appended at the end of the file,
 * which is created where it is missing. All other text stays. Returns 1, or 0 on failure.
 */
int WritePrivateProfileSectionW(const unsigned short *app, const unsigned short *entries,
                                const unsigned short *file)
{
    size_t units = 0, n, len;
    char *name = malloc(4 * utf16_length(app) + 1), *wide_path = malloc(4 * utf16_length(file) + 1);
    char *path, *text, *body;
    const unsigned short *entry;
    const char *start, *rest;
    FILE *f;
    while (entries[units] != 0 || entries[units + 1] != 0)
        units++;
    put_utf8(name, app, utf16_length(app));
    put_utf8(wide_path, file, utf16_length(file));
    path = unix_path(wide_path);
    free(wide_path);
    text = load(path);
    if (!text)
        text = strdup("");

    /* The entries, one a line, up to the empty one that the second NUL ends. */
    body = malloc(5 * units + 3);
    body[0] = '\0';
    for (n = 0, entry = entries; *entry; entry += len + 1) {
        len = utf16_length(entry);
        n += put_utf8(body + n, entry, len);
        n += sprintf(body + n, "\r\n");
    }

    f = fopen(path, "wb");
    free(path);
    if (!f) {
        free(name), free(text), free(body);
        return 0;
    }
    start = find_section(text, name);
    if (start) {
        for (rest = start; *rest && !is_header(rest, NULL); rest = next_line(rest))
            ;
        fwrite(text, 1, start - text, f);
        if (start > text && start[-1] != '\n')
            fputs("\r\n", f);
        fputs(body, f);
        fputs(rest, f);
    } else {
        fputs(text, f);
        if (*text && text[strlen(text) - 1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s", name, body);
    }
    free(name), free(text), free(body);
    return fclose(f) == 0;
}
