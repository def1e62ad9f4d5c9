/* Stand-in for Windows' kernel32.dll, which this machine lacks: only SetThreadExecutionState,
   the one call that Module1's PowerManagement makes. It keeps the state that it is given and
   returns the previous one, as the Windows call does. Built as libkernel32.so by stubs/run. */
static unsigned int state = 0x80000000u; /* ES_CONTINUOUS */

unsigned int SetThreadExecutionState(unsigned int flags)
{
    unsigned int previous = state;
    state = flags;
    return previous;
}
