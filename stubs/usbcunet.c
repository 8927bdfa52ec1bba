/*
 * Stand-in for usbcunet.dll, the USB-CUnet adapter's Windows driver, which this machine lacks.
 * It is not the device: it keeps the 4096 CUnet points in the file that USBCUNET_MEM names,
 * one byte a point (0 off, any other value on), so another program can press a switch or read
 * a lamp while the window runs. With USBCUNET_MEM unset or the file not to be opened, the
 * adapter counts as unplugged. Written in C because Mono loads Declare targets only from
 * native libraries. Build: gcc -shared -fPIC -o stubs/libusbcunet.so stubs/usbcunet.c
 */
#include <stdio.h>
#include <stdlib.h>

#define POINTS 4096

/* Opens the memory file, made as POINTS zero bytes when missing; NULL when unplugged. */
static FILE *mem_open(void)
{
    const char *path = getenv("USBCUNET_MEM");
    FILE *f;

    if (path == NULL)
        return NULL;
    f = fopen(path, "r+b");
    if (f == NULL) {
        static const char zero[POINTS];
        f = fopen(path, "w+b");
        if (f != NULL && fwrite(zero, 1, POINTS, f) != POINTS) {
            fclose(f);
            f = NULL;
        }
    }
    return f;
}

static int get_point(FILE *f, int adr)
{
    int c;

    if (adr < 0 || adr >= POINTS || fseek(f, adr, SEEK_SET) != 0)
        return 0;
    c = fgetc(f);
    return c != EOF && c != 0;
}

static void set_point(FILE *f, int adr, int on)
{
    if (adr >= 0 && adr < POINTS && fseek(f, adr, SEEK_SET) == 0)
        fputc(on ? 1 : 0, f);
}

int cunet_usb_open(void)
{
    FILE *f = mem_open();

    if (f == NULL)
        return 0;
    fclose(f);
    return 1;
}

void cunet_init(int sa, int ow, int en)
{
    (void)sa;
    (void)ow;
    (void)en;
}

int cunet_fw_ver(void)
{
    return 100;
}

int cunet_dll_ver(void)
{
    return 100;
}

/* Points adr to adr+8*siz-1, point adr in bit 0. */
int cunet_in_s(int adr, int siz)
{
    FILE *f = mem_open();
    unsigned int dat = 0;
    int i;

    if (f == NULL)
        return 0;
    for (i = 0; i < 8 * siz && i < 32; i++)
        dat |= (unsigned int)get_point(f, adr + i) << i;
    fclose(f);
    return (int)dat;
}

void cunet_out_s(int dat, int adr, int siz)
{
    FILE *f = mem_open();
    int i;

    if (f == NULL)
        return;
    for (i = 0; i < 8 * siz && i < 32; i++)
        set_point(f, adr + i, (dat >> i) & 1);
    fclose(f);
}

int cunet_sw_s(int adr)
{
    FILE *f = mem_open();
    int on;

    if (f == NULL)
        return 0;
    on = get_point(f, adr);
    fclose(f);
    return on;
}

static void switch_point(int adr, int on)
{
    FILE *f = mem_open();

    if (f == NULL)
        return;
    set_point(f, adr, on);
    fclose(f);
}

void cunet_on_s(int adr)
{
    switch_point(adr, 1);
}

void cunet_off_s(int adr)
{
    switch_point(adr, 0);
}
