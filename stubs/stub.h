/* Shared by the stand-ins in this folder: each reads the state of its device from
   $STUBS_DATA/<dll name>.txt, so that nothing of a device is built in. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* The data file of one stand-in, or NULL when there is none. */
static inline FILE *stub_open(const char *dll)
{
    const char *dir = getenv("STUBS_DATA");
    char path[4096];
    if (!dir)
        return NULL;
    snprintf(path, sizeof path, "%s/%s.txt", dir, dll);
    return fopen(path, "r");
}

/* Copies the rest of the line whose first word is key into out; 0 when the file or the line is missing. */
static inline int stub_value(const char *dll, const char *key, char *out, size_t size)
{
    FILE *f = stub_open(dll);
    char line[1024], word[256];
    int found = 0, start = 0;
    if (!f)
        return 0;
    while (!found && fgets(line, sizeof line, f))
        if (sscanf(line, "%255s %n", word, &start) == 1 && !strcmp(word, key)) {
            line[strcspn(line, "\r\n")] = 0;
            snprintf(out, size, "%s", line + start);
            found = 1;
        }
    fclose(f);
    return found;
}

/* The 256 bytes of the SMBus device at an address (bit 0, read or write, aside), read on first use
   from the line "<address> <byte> <byte> ..." (all hex, address as A0) and kept, writes included;
   NULL when the file has no such line. */
static inline unsigned char *stub_device(const char *dll, int address)
{
    static unsigned char memory[128][256], loaded[128];
    char key[8], text[1024], *p = text, *end;
    int slot = (address >> 1) & 127, i;
    snprintf(key, sizeof key, "%02X", slot << 1);
    if (!loaded[slot] && stub_value(dll, key, text, sizeof text)) {
        for (i = 0; i < 256; i++, p = end) {
            memory[slot][i] = (unsigned char)strtol(p, &end, 16);
            if (end == p)
                break;
        }
        loaded[slot] = 1;
    }
    return loaded[slot] ? memory[slot] : NULL;
}
