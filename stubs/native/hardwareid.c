/* Stand-in for HardwareID.dll, the vendor library that makes a hardware fingerprint:
   GetHardwareId writes into lpHWID one 8-digit hex group per part asked for, each a hash of
   this machine's own reading: HDD the root disk's serial (see getdiskserial.c), NIC the first
   network card's MAC address, CPU the processor's vendor, family, model and stepping, BIOS the
   firmware's product id or version. SetLicenseKey and SetAppName register the vendor library
   and change nothing here. */
#include <dirent.h>
#include "getdiskserial.c"

static unsigned int fnv1a(const char *s)
{
    unsigned int h = 2166136261u;
    for (; *s; s++) h = (h ^ (unsigned char)*s) * 16777619u;
    return h;
}

static int nic_mac(char *buf, size_t size)
{
    DIR *d = opendir("/sys/class/net");
    struct dirent *e;
    char path[512], best[64] = "";
    buf[0] = 0;
    if (!d) return 0;
    while ((e = readdir(d))) {
        if (e->d_name[0] == '.' || strcmp(e->d_name, "lo") == 0) continue;
        snprintf(path, sizeof path, "/sys/class/net/%s/address", e->d_name);
        char mac[64];
        if (read_first_line(path, mac, sizeof mac) && strcmp(mac, "00:00:00:00:00:00") != 0 &&
            (!best[0] || strcmp(mac, best) < 0))
            snprintf(best, sizeof best, "%s", mac);
    }
    closedir(d);
    snprintf(buf, size, "%s", best);
    return buf[0] != 0;
}

static int cpu_signature(char *buf, size_t size)
{
    static const char *keys[] = { "vendor_id", "cpu family", "model", "stepping" };
    FILE *f = fopen("/proc/cpuinfo", "r");
    char line[512];
    buf[0] = 0;
    if (!f) return 0;
    while (fgets(line, sizeof line, f) && strcmp(line, "\n") != 0)
        for (size_t i = 0; i < sizeof keys / sizeof *keys; i++) {
            size_t n = strlen(keys[i]);
            if (strncmp(line, keys[i], n) == 0 && (line[n] == ' ' || line[n] == '\t'))
                strncat(buf, strchr(line, ':') ? strchr(line, ':') + 1 : "", size - strlen(buf) - 1);
        }
    fclose(f);
    return buf[0] != 0;
}

static int bios_id(char *buf, size_t size)
{
    return read_first_line("/sys/class/dmi/id/product_uuid", buf, size) ||
           read_first_line("/sys/class/dmi/id/bios_version", buf, size);
}

void SetLicenseKey(const char *key) { (void)key; }
void SetAppName(const char *name) { (void)name; }

int GetHardwareId(int hdd, int nic, int cpu, int bios, char *hwid, int max)
{
    int (*parts[])(char *, size_t) = { root_disk_serial, nic_mac, cpu_signature, bios_id };
    int wanted[] = { hdd, nic, cpu, bios };
    char out[64] = "", value[512];
    for (int i = 0; i < 4; i++) {
        if (!wanted[i] || !parts[i](value, sizeof value)) continue;
        snprintf(out + strlen(out), sizeof out - strlen(out), "%s%08X", out[0] ? "-" : "", fnv1a(value));
    }
    if (!hwid || max <= 0) return 0;
    snprintf(hwid, max, "%s", out);
    return strlen(hwid);
}
