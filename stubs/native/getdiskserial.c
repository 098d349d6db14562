/* Stand-in for GetDiskSerial.dll, the vendor library that reads an IDE disk's serial number:
   GetSerialNumber gives the serial of this machine's disk. Drive 0 is the disk that holds the
   root file system, read from /sys (serial, device/serial or device/wwid); when that disk
   reports none, the machine's /etc/machine-id stands for it. Other drives give "". The
   registration code the callers pass is not checked. hardwareid.c and machineid.c include this
   file for the same readings. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <unistd.h>

/* First line of a file, trimmed, into buf; 1 when it holds something. */
static int read_first_line(const char *path, char *buf, size_t size)
{
    FILE *f = fopen(path, "r");
    buf[0] = 0;
    if (!f) return 0;
    if (!fgets(buf, size, f)) buf[0] = 0;
    fclose(f);
    char *s = buf;
    while (isspace((unsigned char)*s)) s++;
    memmove(buf, s, strlen(s) + 1);
    size_t n = strlen(buf);
    while (n > 0 && isspace((unsigned char)buf[n - 1])) buf[--n] = 0;
    return n > 0;
}

static int machine_id(char *buf, size_t size)
{
    return read_first_line("/etc/machine-id", buf, size) ||
           read_first_line("/var/lib/dbus/machine-id", buf, size);
}

/* Serial of the disk under the root file system, or the machine id. */
static int root_disk_serial(char *buf, size_t size)
{
    static const char *names[] = { "serial", "device/serial", "device/wwid" };
    struct stat st;
    char dir[512], path[640];
    if (stat("/", &st) == 0) {
        snprintf(dir, sizeof dir, "/sys/dev/block/%u:%u", major(st.st_dev), minor(st.st_dev));
        snprintf(path, sizeof path, "%s/partition", dir);
        if (access(path, F_OK) == 0) strncat(dir, "/..", sizeof dir - strlen(dir) - 1);
        for (size_t i = 0; i < sizeof names / sizeof *names; i++) {
            snprintf(path, sizeof path, "%s/%s", dir, names[i]);
            if (read_first_line(path, buf, size)) return 1;
        }
    }
    return machine_id(buf, size);
}

char *GetSerialNumber(short drive, const char *reg)
{
    char serial[256] = "";
    (void)reg;
    if (drive == 0) root_disk_serial(serial, sizeof serial);
    return strdup(serial); /* freed by the caller's marshaller */
}
