/*
 * Stand-in for coredll.dll, the Windows CE system library, which does not exist off the device.
 * Only the five functions the Visual Basic Kakuro declares. Built by src/App.vbproj as
 * libcoredll.so and mapped to "coredll.dll" and "Coredll" in src/App.config.
 * Strings from VB Declare statements arrive as UTF-8 under Mono.
 */
#include <stdio.h>
#include <stdint.h>
#include <string.h>
#include <unistd.h>

#define IOCTL_HAL_GET_DEVICEID 0x01010054
#define MAX_REQUIREMENTS 64

/* There is no sound device here: the wave image is accepted and the call succeeds. */
int PlaySoundW(const unsigned char *sound, void *module, int flags)
{
    (void)sound; (void)module; (void)flags;
    return 1;
}

/* Power requirements on a device that has none: each request gets a handle until released. */
static int requirements[MAX_REQUIREMENTS];

intptr_t SetPowerRequirement(const char *device, int state, int deviceFlags, void *systemState, int stateFlags)
{
    (void)device; (void)state; (void)deviceFlags; (void)systemState; (void)stateFlags;
    for (int i = 0; i < MAX_REQUIREMENTS; i++) {
        if (!requirements[i]) {
            requirements[i] = 1;
            return i + 1;
        }
    }
    return 0;
}

int ReleasePowerRequirement(intptr_t handle)
{
    if (handle < 1 || handle > MAX_REQUIREMENTS || !requirements[handle - 1])
        return 6; /* ERROR_INVALID_HANDLE */
    requirements[handle - 1] = 0;
    return 0;
}

/* No process is started: the request is reported on standard error. */
int CreateProcess(const char *imageName, const char *commandLine, void *process, void *thread,
                  int inheritHandles, int creationFlags, void *environment, void *currentDir,
                  void *startupInfo, void *processInfo)
{
    (void)process; (void)thread; (void)inheritHandles; (void)creationFlags;
    (void)environment; (void)currentDir; (void)startupInfo; (void)processInfo;
    fprintf(stderr, "coredll stand-in: CreateProcess %s %s\n",
            imageName ? imageName : "", commandLine ? commandLine : "");
    fflush(stderr);
    return 1;
}

/* Reads this machine's identity (machine-id, else host name) as up to 16 bytes. */
static int machine_identity(unsigned char *id)
{
    char text[64] = {0};
    int n = 0;
    FILE *f = fopen("/etc/machine-id", "r");
    if (f) {
        if (!fgets(text, sizeof text, f)) text[0] = 0;
        fclose(f);
        for (int i = 0; n < 16 && text[i] && text[i + 1]; i += 2) {
            unsigned int byte;
            if (sscanf(text + i, "%2x", &byte) != 1) break;
            id[n++] = (unsigned char)byte;
        }
    }
    if (n == 0) {
        gethostname(text, sizeof text - 1);
        n = (int)strlen(text) < 16 ? (int)strlen(text) : 16;
        memcpy(id, text, n);
    }
    return n;
}

/*
 * Only IOCTL_HAL_GET_DEVICEID: fills a DEVICE_ID (dwSize, dwPresetIDOffset, dwPresetIDBytes,
 * dwPlatformIDOffset, dwPlatformIDBytes, then the bytes) from the machine identity, the first
 * ten bytes as the preset ID and the rest as the platform ID.
 */
int KernelIoControl(int code, void *inBuf, int inSize, unsigned char *outBuf, int outSize, int *bytesReturned)
{
    (void)inBuf; (void)inSize;
    if (code != IOCTL_HAL_GET_DEVICEID)
        return 0;
    unsigned char id[16];
    int n = machine_identity(id);
    int preset = n < 10 ? n : 10;
    uint32_t header[5] = { 20u + n, 20u, (uint32_t)preset, 20u + preset, (uint32_t)(n - preset) };
    if (bytesReturned) *bytesReturned = 20 + n;
    if (!outBuf || outSize < 20 + n)
        return 0;
    memcpy(outBuf, header, sizeof header);
    memcpy(outBuf + 20, id, n);
    return 1;
}
