/* Stand-in for Windows shell32.dll, loaded by Mono as libshell32.so: ShellExecuteA reports the
   operation, the target, the parameters and folder (in quotes) and the show command it was
   asked for on standard output, and returns 42 (success). */
#include <stdio.h>
#include <stdint.h>

int64_t ShellExecuteA(int64_t hwnd, const char *op, const char *file, const char *params,
                      const char *dir, int64_t show)
{
    printf("ShellExecuteA: %s %s \"%s\" \"%s\" %lld\n", op ? op : "", file ? file : "", params ? params : "",
           dir ? dir : "", (long long)show);
    fflush(stdout);
    return 42;
}
