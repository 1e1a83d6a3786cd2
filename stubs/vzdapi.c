/* Stand-in for vzdapi.dll, the world client's chat interface, which these machines lack.
 * It is not the client: the chat is a plain text file named by VZDAPI_CHAT (default chat.txt
 * in the working directory). The client is "there" when that file exists; reading the chat
 * returns the whole file, and speaking or ESPing appends a line to it. Buttons listed in
 * VZDAPI_BUTTONS (comma-separated numbers) are active. Built to libvzdapi.so, which Mono loads
 * for DllImport("vzdapi.dll").
 * Mono passes the program's by-reference strings as UTF-8 and reads back one byte per character,
 * so after use each such buffer is left with one byte per character ('?' for any non-ASCII one),
 * as an ANSI code page would leave a character it cannot hold. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static const char *chat(void)
{
    const char *path = getenv("VZDAPI_CHAT");
    return path && *path ? path : "chat.txt";
}

static int append(const char *head, const char *txt)
{
    FILE *f = fopen(chat(), "a+");
    if (!f)
        return 0;
    if (fseek(f, -1, SEEK_END) == 0 && fgetc(f) != '\n')
        fputc('\n', f);
    fprintf(f, "%s%s\n", head, txt);
    fclose(f);
    return 1;
}

static void one_byte_per_character(char *text)
{
    char *read = text, *write = text;
    while (*read) {
        unsigned char c = (unsigned char)*read;
        *write++ = c < 0x80 ? c : '?';
        if (c >= 0xF0)
            *write++ = '?'; /* a surrogate pair: two characters */
        read += c < 0x80 ? 1 : c >= 0xF0 ? 4 : c >= 0xE0 ? 3 : 2;
    }
    while (write < read)
        *write++ = '\0';
}

int DapiStart(char *appName) { (void)appName; return 1; }

int DapiStop(void) { return 1; }

int DapiIsVZThere(void) { return access(chat(), F_OK) == 0; }

/* The caller's buffer is left as it is; the chat comes back as a new string that Mono frees. */
char *DapiGetText(char *buffer, int length, int timeout)
{
    (void)buffer; (void)length; (void)timeout;
    FILE *f = fopen(chat(), "rb");
    long size = 0;
    if (f && fseek(f, 0, SEEK_END) == 0)
        size = ftell(f);
    char *text = malloc(size > 0 ? size + 1 : 1);
    size_t got = 0;
    if (f && size > 0) {
        rewind(f);
        got = fread(text, 1, size, f);
    }
    text[got] = '\0';
    if (f)
        fclose(f);
    return text;
}

int DapiSpeak(char *txt, int timeout)
{
    (void)timeout;
    int done = append("Me: ", txt);
    one_byte_per_character(txt);
    return done;
}

int DapiESP(char *avatar, char *txt, int timeout)
{
    (void)timeout;
    char head[300];
    snprintf(head, sizeof head, "ESP to %s: ", avatar);
    int done = append(head, txt);
    one_byte_per_character(avatar);
    one_byte_per_character(txt);
    return done;
}

int DapiIsButtonActive(short number)
{
    const char *list = getenv("VZDAPI_BUTTONS");
    while (list && *list) {
        if (atoi(list) == number)
            return 1;
        list = strchr(list, ',');
        if (list)
            list++;
    }
    return 0;
}
