/* Stand-in for WaveIF.ocx (Windows): wifGetDataAny copies nLen bytes from the address pSrc into
   pDest and returns the count copied. */
#include <stdint.h>
#include <string.h>

int wifGetDataAny(unsigned char *pDest, int pSrc, int nLen)
{
    memcpy(pDest, (const void *)(intptr_t)pSrc, (size_t)nLen);
    return nLen;
}
