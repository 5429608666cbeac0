/* Stand-in for mmagic1F.dll, the Windows licence library that mmagicF.vb declares.
   As a licence server it always refuses: no key is stored and no key is valid.
   The trial-day counter does its real work: mfOperateRegData keeps binary values in one
   file under the user's home ($HOME/.mmagic1F), one line "SubKey\Name=hex" a value, and
   mfCheckDays counts the days on 16-byte SYSTEMTIME buffers. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

static void store_path(char *p, size_t n) {
    const char *home = getenv("HOME");
    snprintf(p, n, "%s/.mmagic1F", home ? home : ".");
}

void *mfInitial(void *initial) { return NULL; }

int mfReadCode(int key, const char *subkey, const char *name, int reserved, int figure,
               char *productkey, int id, int *subid) { return 8; }

int mfCheckKey(int figure, int id, int *subid, const char *productkey) { return 0; }

int mfWriteCode(int key, const char *subkey, const char *name, int reserved,
                const char *productkey, int id, int *subid) { return -1; }

/* Functions 1 writes, 2 reads Data (Size bytes) under SubKey\Name; -1 when it fails. */
int mfOperateRegData(int functions, int key, const char *subkey, const char *name, int type,
                     unsigned char *data, int *size) {
    char path[4096], id[1024], line[4096];
    char *rest = NULL;
    size_t restlen = 0;
    int i, found = -1;
    FILE *f;
    store_path(path, sizeof path);
    snprintf(id, sizeof id, "%s\\%s=", subkey, name);
    f = fopen(path, "r");
    if (f) {
        while (fgets(line, sizeof line, f)) {
            if (strncmp(line, id, strlen(id)) == 0) {
                if (functions == 2) {
                    const char *hex = line + strlen(id);
                    for (i = 0; i < *size && sscanf(hex + 2 * i, "%2hhx", &data[i]) == 1; i++) ;
                    found = i == *size ? 0 : -1;
                }
                continue;
            }
            rest = realloc(rest, restlen + strlen(line) + 1);
            strcpy(rest + restlen, line);
            restlen += strlen(line);
        }
        fclose(f);
    }
    if (functions == 1) {
        f = fopen(path, "w");
        if (f) {
            if (rest) fputs(rest, f);
            fputs(id, f);
            for (i = 0; i < *size; i++) fprintf(f, "%02x", data[i]);
            fputs("\n", f);
            found = fclose(f) == 0 ? 0 : -1;
        }
    }
    free(rest);
    return found;
}

static void put_time(unsigned char *b, time_t t) {
    struct tm tm;
    unsigned short w[8];
    int i;
    localtime_r(&t, &tm);
    w[0] = tm.tm_year + 1900; w[1] = tm.tm_mon + 1; w[2] = tm.tm_wday; w[3] = tm.tm_mday;
    w[4] = tm.tm_hour; w[5] = tm.tm_min; w[6] = tm.tm_sec; w[7] = 0;
    for (i = 0; i < 8; i++) { b[2 * i] = w[i] & 0xff; b[2 * i + 1] = w[i] >> 8; }
}

static time_t get_time(const unsigned char *b) {
    struct tm tm;
    memset(&tm, 0, sizeof tm);
    tm.tm_year = (b[0] | b[1] << 8) - 1900; tm.tm_mon = (b[2] | b[3] << 8) - 1;
    tm.tm_mday = b[6] | b[7] << 8; tm.tm_hour = b[8] | b[9] << 8;
    tm.tm_min = b[10] | b[11] << 8; tm.tm_sec = b[12] | b[13] << 8; tm.tm_isdst = -1;
    return mktime(&tm);
}

/* Functions 1 sets Time1 and Time2 to now; 2 returns the whole days from Time1 to now,
   negative when now is before Time2. */
int mfCheckDays(int functions, unsigned char *time1, unsigned char *time2, int id, int *subid) {
    time_t now = time(NULL);
    double d;
    if (functions == 1) {
        put_time(time1, now);
        put_time(time2, now);
        return 0;
    }
    d = difftime(now, get_time(time2));
    if (d < 0) return (int)(d / 86400) - 1;
    return (int)(difftime(now, get_time(time1)) / 86400);
}
