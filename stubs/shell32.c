/* A plain stand-in for the Windows shell32.dll, which this machine does not have.
   It opens nothing: ShellExecuteA prints the operation and the address it was asked
   to open, and answers success (a value over 32, as ShellExecute does). */
#include <stdio.h>

long ShellExecuteA(void *hwnd, const char *operation, const char *file,
                   const char *parameters, const char *directory, int show)
{
    printf("shell32 stand-in: ShellExecuteA %s %s\n", operation, file);
    fflush(stdout);
    return 42;
}
