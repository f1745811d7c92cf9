/* Stand-in for WaveConvert.dll (Windows): the G.711 u-law codec the program declares
   (linear2ulaw, ulaw2linear), with the usual bias 0x84 and clip 32635. */

#define BIAS 0x84
#define CLIP 32635

unsigned char linear2ulaw(int pcm_val)
{
    int mask = 0xFF, seg = 0, mag = pcm_val;

    if (mag < 0) {
        mag = -mag;
        mask = 0x7F;
    }
    if (mag > CLIP)
        mag = CLIP;
    mag += BIAS;
    while (seg < 7 && mag > (0x100 << seg) - 1)
        seg++;
    return (unsigned char)(((seg << 4) | ((mag >> (seg + 3)) & 0x0F)) ^ mask);
}

int ulaw2linear(unsigned char u_val)
{
    int t;

    u_val = (unsigned char)~u_val;
    t = (((u_val & 0x0F) << 3) + BIAS) << ((u_val & 0x70) >> 4);
    return (u_val & 0x80) ? (BIAS - t) : (t - BIAS);
}
