/* Stand-in for kernel32's SetThreadExecutionState, which Module1.PowerManagement calls through
 * P/Invoke. Windows DLLs are not to be had elsewhere; the build compiles this into
 * libkernel32.so beside Alarm.exe, where Mono finds it. As the call documents, it keeps the
 * calling thread's flags when ES_CONTINUOUS is among them and returns the prior ones. */
#define ES_CONTINUOUS 0x80000000u

static __thread unsigned int thread_state = ES_CONTINUOUS;

unsigned int SetThreadExecutionState(unsigned int flags)
{
    unsigned int prior = thread_state;
    if (flags & ES_CONTINUOUS)
        thread_state = flags;
    return prior;
}
