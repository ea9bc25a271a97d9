/* Stand-in for msvcr71.dll (see README): Mono loads it as libmsvcr71.so for the program's one call, _controlfp.
   It keeps a floating-point control word and answers the new one; the machine's own FPU state is left alone. */
static unsigned int control_word = 0x9001F; /* _CW_DEFAULT */

unsigned int _controlfp(unsigned int n, unsigned int mask)
{
    control_word = (control_word & ~mask) | (n & mask);
    return control_word;
}
