/*
 * Stand-in for KERNEL32.DLL's profile functions, which off Windows neither exist nor are mapped
 * by Mono. It holds only the two that HP作成君 calls (Form1_Load writes Login.ini, Form2 reads it)
 * and does the INI work itself: [section] headers and key=value lines, names matched without case.
 * Strings arrive as UTF-8 char*, which is how Mono marshals both Declare and Declare Auto.
 * The build compiles it to libkernel32.so; App.config maps KERNEL32.DLL to it when not on Windows.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

/* Reads the whole file into a NUL-terminated buffer; NULL when it can't be read. */
static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    char *text;
    long n;

    if (f == NULL)
        return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    rewind(f);
    text = malloc(n + 1);
    if (text != NULL)
        text[fread(text, 1, n, f)] = '\0';
    fclose(f);
    return text;
}

/* Gives the next line of *rest with its line break cut off, or NULL past the end. */
static char *next_line(char **rest)
{
    char *line = *rest;
    char *end;

    if (line == NULL || *line == '\0')
        return NULL;
    end = strchr(line, '\n');
    if (end != NULL) {
        *end = '\0';
        *rest = end + 1;
    } else {
        *rest = line + strlen(line);
    }
    if (end != line && line[strlen(line) - 1] == '\r')
        line[strlen(line) - 1] = '\0';
    return line;
}

/* Compares the blank-trimmed text from s to e with name, without case. */
static int same_name(const char *s, const char *e, const char *name)
{
    while (s < e && isspace((unsigned char)*s))
        s++;
    while (e > s && isspace((unsigned char)e[-1]))
        e--;
    return (size_t)(e - s) == strlen(name) && strncasecmp(s, name, e - s) == 0;
}

/* For a "[section]" line, tells whether it names section (1) or another (0); -1 for any other line. */
static int section_line(const char *line, const char *section)
{
    const char *end;

    while (isspace((unsigned char)*line))
        line++;
    end = strchr(line, ']');
    if (*line != '[' || end == NULL)
        return -1;
    return same_name(line + 1, end, section);
}

/* For a "key=value" line naming key, gives the start of its value; NULL for any other line. */
static char *value_of(char *line, const char *key)
{
    char *eq = strchr(line, '=');

    if (eq == NULL || !same_name(line, eq, key))
        return NULL;
    for (eq++; isspace((unsigned char)*eq); eq++)
        ;
    return eq;
}

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *buffer, int size, const char *file)
{
    char *text = read_all(file);
    char *rest = text;
    char *line;
    const char *found = def != NULL ? def : "";
    int in_section = 0;
    int n;

    while ((line = next_line(&rest)) != NULL) {
        int header = section_line(line, section);
        char *value;

        if (header >= 0)
            in_section = header;
        else if (in_section && (value = value_of(line, key)) != NULL) {
            found = value;
            break;
        }
    }
    n = 0;
    if (size > 0) {
        n = (int)strlen(found);
        if (n > size - 1)
            n = size - 1;
        memcpy(buffer, found, n);
        buffer[n] = '\0';
    }
    free(text);
    return n;
}

int WritePrivateProfileString(const char *section, const char *key, const char *value, const char *file)
{
    char *text = read_all(file);
    char *rest = text;
    char *line;
    int in_section = 0;
    int written = 0;
    FILE *f = fopen(file, "wb");

    if (f == NULL) {
        free(text);
        return 0;
    }
    while ((line = next_line(&rest)) != NULL) {
        int header = section_line(line, section);

        if (header >= 0) {
            /* Leaving the section without the key: add it at the section's end. */
            if (in_section && !written) {
                fprintf(f, "%s=%s\r\n", key, value);
                written = 1;
            }
            in_section = header;
        } else if (in_section && !written && value_of(line, key) != NULL) {
            fprintf(f, "%s=%s\r\n", key, value);
            written = 1;
            continue;
        }
        fprintf(f, "%s\r\n", line);
    }
    if (!written) {
        if (!in_section)
            fprintf(f, "[%s]\r\n", section);
        fprintf(f, "%s=%s\r\n", key, value);
    }
    free(text);
    return fclose(f) == 0;
}
