/* Stand-in for vzdapi.dll, the world client's chat interface, which these machines lack.
 * It is not the client: the chat is a plain text file named by VZDAPI_CHAT (default chat.txt
 * in the working directory). The client is "there" when that file exists; reading the chat
 * returns the whole file, and speaking or ESPing appends a line to it. Buttons listed in
 * VZDAPI_BUTTONS (comma-separated numbers) are active. Built to libvzdapi.so, which Mono loads
 * for DllImport("vzdapi.dll"). */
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

int DapiSpeak(char *txt, int timeout) { (void)timeout; return append("Me: ", txt); }

int DapiESP(char *avatar, char *txt, int timeout)
{
    (void)timeout;
    char head[300];
    snprintf(head, sizeof head, "ESP to %s: ", avatar);
    return append(head, txt);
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
