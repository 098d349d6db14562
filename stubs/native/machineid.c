/* Stand-in for MachineID.dll, the vendor library that makes a machine id: GetMachineID gives
   four hex groups hashed from this machine's /etc/machine-id and the parts SetHardware turns on
   (1 on, other values off): the root disk's serial, the processor's signature and the firmware
   id, read as hardwareid.c reads them; "Not detected!" when nothing can be read. MID_R
   registers the vendor library and changes nothing here. */
#include "hardwareid.c"

static int use_hdd = 1, use_cpu = 1, use_bios = 1;

void MID_R(const char *user, const char *key) { (void)user; (void)key; }

void SetHardware(int hdd, int cpu, int bios)
{
    use_hdd = hdd == 1; use_cpu = cpu == 1; use_bios = bios == 1;
}

char *GetMachineID(void)
{
    int (*parts[])(char *, size_t) = { machine_id, root_disk_serial, cpu_signature, bios_id };
    int wanted[] = { 1, use_hdd, use_cpu, use_bios };
    unsigned long long h = 14695981039346656037ull;
    char value[512], out[32];
    int found = 0;
    for (int i = 0; i < 4; i++) {
        if (!wanted[i] || !parts[i](value, sizeof value)) continue;
        found = 1;
        for (const char *s = value; *s; s++) h = (h ^ (unsigned char)*s) * 1099511628211ull;
    }
    if (!found) return strdup("Not detected!");
    snprintf(out, sizeof out, "%04llX-%04llX-%04llX-%04llX", h >> 48, (h >> 32) & 0xFFFF, (h >> 16) & 0xFFFF, h & 0xFFFF);
    return strdup(out);
}
