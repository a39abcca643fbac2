/*
 * A plain stand-in for the native image library's WSQ decoder (libnbis.so), which no registry
 * serves here. It reads only the frame header of the WSQ data and decodes no wavelet data: the
 * raster it returns has the image's size, and pixel (x, y) is (x + y) mod 256.
 */
#include <stdlib.h>

#define WSQ_SOI 0xA0 /* start of image */
#define WSQ_SOF 0xA2 /* start of frame: the frame header */

static int be16(const unsigned char *p) { return (p[0] << 8) | p[1]; }

int wsq_decode_mem(unsigned char **odata, int *ow, int *oh, int *od, int *oppi, int *lossyflag,
                   unsigned char *idata, const int ilen)
{
    int pos = 2, width, height, x, y;
    unsigned char *raster;

    if (ilen < 2 || idata[0] != 0xFF || idata[1] != WSQ_SOI)
        return -1;
    /* Each segment before the frame header is a marker and a length that counts itself. */
    while (pos + 4 <= ilen && idata[pos] == 0xFF && idata[pos + 1] != WSQ_SOF)
        pos += 2 + be16(idata + pos + 2);
    /* Marker, length, black and white, then height and width. */
    if (pos + 10 > ilen || idata[pos] != 0xFF || idata[pos + 1] != WSQ_SOF)
        return -2;
    height = be16(idata + pos + 6);
    width = be16(idata + pos + 8);
    raster = malloc((size_t)width * height);
    if (raster == NULL)
        return -3;
    for (y = 0; y < height; y++)
        for (x = 0; x < width; x++)
            raster[y * width + x] = (unsigned char)((x + y) % 256);
    *odata = raster;
    *ow = width;
    *oh = height;
    *od = 8;
    *oppi = -1;
    *lossyflag = 1;
    return 0;
}
