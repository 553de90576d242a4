/* A plain stand-in for the Windows user32.dll, which this machine does not have.
   mouse_event and keybd_event press nothing: they print each call with its arguments.
   VkKeyScanA gives the key of a letter, digit or space as a US keyboard has it
   (0x100 set where shift is needed) and -1 for any other character. */
#include <stdio.h>

void mouse_event(int flags, int dx, int dy, int data, int extra)
{
    printf("user32 stand-in: mouse_event(0x%x, %d, %d, %d, %d)\n", flags, dx, dy, data, extra);
    fflush(stdout);
}

void keybd_event(unsigned char vk, unsigned char scan, int flags, int extra)
{
    printf("user32 stand-in: keybd_event(0x%x, %d, %d, %d)\n", vk, scan, flags, extra);
    fflush(stdout);
}

short VkKeyScanA(char c)
{
    if (c >= 'a' && c <= 'z')
        return c - 'a' + 'A';
    if (c >= 'A' && c <= 'Z')
        return 0x100 | c;
    if ((c >= '0' && c <= '9') || c == ' ')
        return c;
    return -1;
}
