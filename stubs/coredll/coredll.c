/* Stand-in for Windows CE's coredll.dll, the device OS library that the program calls and that
 * is not to be had off the device. Only the functions the program declares, with the arguments
 * Mono passes for those declarations; LEDs, sounds and key events are printed to stderr. */
#include <spawn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

extern char **environ;

#define SND_MEMORY 0x4

typedef struct { int32_t cLeds; } NLED_COUNT_INFO;
typedef struct {
    uint32_t LedNum, OffOnBlink;
    int32_t TotalCycleTime, OnTime, OffTime, MetaCycleOn, MetaCycleOff;
} NLED_SETTINGS_INFO;
typedef struct { intptr_t hProcess, hThread; int32_t ProcessId, ThreadId; } PROCESS_INFORMATION;

static uint32_t *led_state;
static int led_kept;

static int led_count(void)
{
    const char *s = getenv("COREDLL_LEDS");
    return s ? atoi(s) : 2;
}

int NLedGetDeviceInfo(int32_t id, NLED_COUNT_INFO *out)
{
    if (id != 0) return 0;
    out->cLeds = led_count();
    return 1;
}

int NLedSetDevice(int32_t id, const NLED_SETTINGS_INFO *s)
{
    static const char *names[] = { "OFF", "ON", "BLINK" };
    int count = led_count();
    if (id != 2 || s->LedNum >= (uint32_t)count) return 0;
    if (count > led_kept) {
        uint32_t *more = realloc(led_state, count * sizeof *led_state);
        if (!more) return 0;
        led_state = more;
        led_kept = count;
    }
    led_state[s->LedNum] = s->OffOnBlink;
    fprintf(stderr, "coredll: LED %u %s\n", s->LedNum, s->OffOnBlink < 3 ? names[s->OffOnBlink] : "?");
    return 1;
}

static uint32_t le32(const unsigned char *p) { return p[0] | p[1] << 8 | p[2] << 16 | (uint32_t)p[3] << 24; }

/* Checks a whole wave file held in data (len bytes) and prints its format. */
static int play(const unsigned char *data, size_t len)
{
    if (len < 12 || memcmp(data, "RIFF", 4) || memcmp(data + 8, "WAVE", 4)) return 0;
    if (le32(data + 4) + 8 < len) len = le32(data + 4) + 8;
    const unsigned char *fmt = NULL;
    for (size_t at = 12; at + 8 <= len; at += 8 + ((le32(data + at + 4) + 1) & ~1u)) {
        uint32_t size = le32(data + at + 4);
        if (size > len - at - 8) return 0;
        if (!memcmp(data + at, "fmt ", 4) && size >= 16) fmt = data + at + 8;
        if (!memcmp(data + at, "data", 4) && fmt) {
            fprintf(stderr, "coredll: play %u channel(s), %u Hz, %u bit, %u bytes\n",
                    fmt[2] | fmt[3] << 8, le32(fmt + 4), fmt[14] | fmt[15] << 8, size);
            return 1;
        }
    }
    return 0;
}

int PlaySound(const void *sound, void *hmod, int32_t flags)
{
    if (!sound) return 1;
    if (flags & SND_MEMORY) return play(sound, 8 + le32((const unsigned char *)sound + 4));
    FILE *f = fopen(sound, "rb");
    if (!f) return 0;
    fseek(f, 0, SEEK_END);
    long len = ftell(f);
    rewind(f);
    unsigned char *data = malloc(len > 0 ? len : 1);
    int ok = data && fread(data, 1, len, f) == (size_t)len && play(data, len);
    free(data);
    fclose(f);
    return ok;
}

void keybd_event(uint8_t vk, uint8_t scan, uint32_t flags, uint32_t extra)
{
    fprintf(stderr, "coredll: key event vk=%u scan=%u flags=%u extra=%u\n", vk, scan, flags, extra);
}

int CreateProcess(const char *image, const char *cmdline, void *pa, void *ta, int32_t inherit,
                  int32_t flags, void *env, void *dir, uint8_t *si, PROCESS_INFORMATION *pi)
{
    char *argv[] = { (char *)image, cmdline && *cmdline ? (char *)cmdline : NULL, NULL };
    pid_t pid;
    if (!image || posix_spawn(&pid, image, NULL, NULL, argv, environ)) return 0;
    pi->hProcess = pid;
    pi->ProcessId = pid;
    return 1;
}
