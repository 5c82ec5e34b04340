/* Stand-in for Windows' kernel32.dll under Mono, built as libkernel32.so: it holds only
   SetEnvironmentVariableA, which frmTesting declares, and sets the variable in this process. */
#include <stdlib.h>

long SetEnvironmentVariableA(const char *name, const char *value)
{
    return setenv(name, value, 1) == 0;
}
