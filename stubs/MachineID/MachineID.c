/* Stand-in for MachineID.dll, the native library whose GetMachineID the program's Client declares
   (MachineInfo): it returns this machine's id, read from /etc/machine-id, in memory from malloc,
   which Mono frees after marshalling the string. Built by the program's project with gcc. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

char *GetMachineID(void)
{
    char *id = calloc(64, 1);
    FILE *f = fopen("/etc/machine-id", "r");
    if (f != NULL) {
        if (fgets(id, 64, f) == NULL) id[0] = 0;
        fclose(f);
    }
    id[strcspn(id, "\n")] = 0;
    return id;
}
