/* Stand-in for the few kernel32.dll (Windows) functions the program declares and a job calls,
 * for Mono on Linux: the program's PVentasNet.exe.config maps "kernel32" to libkernel32stub.so,
 * built from this file by gcc.
 *   GetVolumeInformationA  Apidef.Vsn: the serial of the volume that holds the path ("C:\" is the
 *                          root "/"), from statvfs's f_fsid folded to 32 bits; names come back empty.
 *   OpenProcess, GetExitCodeProcess, Sleep, CloseHandle: ShellAndLoop in Back.vb and Rest.vb,
 *                          which waits for the program Shell started (the handle is the pid).
 */
#include <stdio.h>
#include <string.h>
#include <signal.h>
#include <unistd.h>
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize,
                          unsigned int *serial, unsigned int *maxComponentLength,
                          unsigned int *fileSystemFlags, char *fileSystemName, int fileSystemNameSize)
{
    char path[4096];
    size_t i;
    struct statvfs st;
    unsigned long long fsid;

    if (root == NULL) root = "";
    if (root[0] != '\0' && root[1] == ':') root += 2; /* drop the drive letter */
    snprintf(path, sizeof path, "%s", root[0] ? root : "/");
    for (i = 0; path[i]; i++)
        if (path[i] == '\\') path[i] = '/';
    if (statvfs(path, &st) != 0) return 0;
    fsid = (unsigned long long)st.f_fsid;
    if (serial) *serial = (unsigned int)(fsid ^ (fsid >> 32));
    if (maxComponentLength) *maxComponentLength = (unsigned int)st.f_namemax;
    if (fileSystemFlags) *fileSystemFlags = 0;
    if (volumeName && volumeNameSize > 0) volumeName[0] = '\0';
    if (fileSystemName && fileSystemNameSize > 0) fileSystemName[0] = '\0';
    return 1;
}

#define STILL_ACTIVE 0x103

int OpenProcess(int desiredAccess, int inheritHandle, int processId)
{
    return processId;
}

/* Running while the pid exists and is not a zombie; the exit code itself is not known here. */
int GetExitCodeProcess(int process, int *exitCode)
{
    char statPath[64], state = 'X';
    FILE *f;

    snprintf(statPath, sizeof statPath, "/proc/%d/stat", process);
    f = fopen(statPath, "r");
    if (f) {
        if (fscanf(f, "%*d (%*[^)]) %c", &state) != 1) state = 'X';
        fclose(f);
    }
    *exitCode = (process > 0 && kill(process, 0) == 0 && state != 'Z' && state != 'X') ? STILL_ACTIVE : 0;
    return 1;
}

void Sleep(int milliseconds)
{
    usleep((useconds_t)milliseconds * 1000);
}

int CloseHandle(int handle)
{
    return 1;
}
