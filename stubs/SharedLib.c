/* Stand-in for the native Windows library SharedLib.dll, which the sweep module (calculate12)
 * calls for Psd, Tf_estimate and Coherence; it can't be had here. The three functions take the
 * arguments the Declare lines in src/dataAnalysis.vb give them (ByRef Double = double *, ByVal
 * Double = double, ByVal/ByRef Integer = int / int *) and compute Welch estimates over
 * fftsize-point segments of the input: Hann window, 50 % overlap (a record shorter than fftsize
 * is one zero-padded segment), one-sided spectra at f[k] = k * fs / fftsize, k = 0 .. fftsize / 2.
 *   Psd:         power spectral density of x (units^2 / Hz) in pxx.
 *   Tf_estimate: transfer function x -> y, H = Pxy / Pxx with Pxy = conj(X) * Y, as magnitude r
 *                and phase theta in radians (-pi .. pi; a lagging y gives a negative phase).
 *   Coherence:   magnitude-squared coherence |Pxy|^2 / (Pxx * Pyy) in coxy.
 * Every output array must hold fftsize / 2 + 1 values; the len* arguments return that count.
 * Built with gcc into libSharedLib.so, the name Mono tries for "SharedLib.dll". */
#include <math.h>
#include <stdlib.h>
#include <string.h>

/* Sums over the segments: sxx = |X|^2, syy = |Y|^2, sxy = conj(X) * Y (y may be NULL).
 * Returns the number of one-sided bins; *wsum2 gets segments * sum of w^2. */
static int welch(const double *x, const double *y, int len, int nfft, double *sxx, double *syy,
                 double *sxyr, double *sxyi, double *wsum2)
{
    int nf = nfft / 2 + 1, step = nfft / 2 > 0 ? nfft / 2 : 1, start, k, n;
    double *w = malloc(sizeof(double) * nfft), *c = malloc(sizeof(double) * nfft),
           *s = malloc(sizeof(double) * nfft), ws = 0;
    for (n = 0; n < nfft; n++) {
        w[n] = 0.5 - 0.5 * cos(2 * M_PI * n / nfft);
        c[n] = cos(2 * M_PI * n / nfft);
        s[n] = sin(2 * M_PI * n / nfft);
        ws += w[n] * w[n];
    }
    memset(sxx, 0, sizeof(double) * nf);
    if (syy) memset(syy, 0, sizeof(double) * nf);
    if (sxyr) { memset(sxyr, 0, sizeof(double) * nf); memset(sxyi, 0, sizeof(double) * nf); }
    *wsum2 = 0;
    for (start = 0; start == 0 || start + nfft <= len; start += step) {
        for (k = 0; k < nf; k++) {
            double xr = 0, xi = 0, yr = 0, yi = 0;
            for (n = 0; n < nfft && start + n < len; n++) {
                int m = (int)(((long)k * n) % nfft);
                double a = w[n] * x[start + n];
                xr += a * c[m];
                xi -= a * s[m];
                if (y) {
                    double b = w[n] * y[start + n];
                    yr += b * c[m];
                    yi -= b * s[m];
                }
            }
            sxx[k] += xr * xr + xi * xi;
            if (y) {
                syy[k] += yr * yr + yi * yi;
                sxyr[k] += xr * yr + xi * yi;
                sxyi[k] += xr * yi - xi * yr;
            }
        }
        *wsum2 += ws;
        if (start + nfft >= len) break;
    }
    free(w); free(c); free(s);
    return nf;
}

static void freqs(double *f, int nf, int nfft, double fs)
{
    for (int k = 0; k < nf; k++) f[k] = k * fs / nfft;
}

void Psd(double *InputX, double fftsize, double fs, double *f, double *pxx, int lenx, int *lenf,
         int *lencoxy)
{
    int nfft = (int)fftsize, nf, k;
    double ws;
    nf = welch(InputX, NULL, lenx, nfft, pxx, NULL, NULL, NULL, &ws);
    for (k = 0; k < nf; k++) {
        pxx[k] /= fs * ws;
        if (k > 0 && 2 * k < nfft) pxx[k] *= 2;
    }
    freqs(f, nf, nfft, fs);
    *lenf = nf;
    *lencoxy = nf;
}

void Tf_estimate(double *InputX, double *InputY, double fftsize, double fs, double *f, double *r,
                 double *theta, int lenx, int leny, int *lenf, int *lenr, int *lenthenta)
{
    int nfft = (int)fftsize, nf = nfft / 2 + 1, k;
    double ws, *sxx = malloc(sizeof(double) * nf), *syy = malloc(sizeof(double) * nf);
    double *sxyr = malloc(sizeof(double) * nf), *sxyi = malloc(sizeof(double) * nf);
    welch(InputX, InputY, lenx < leny ? lenx : leny, nfft, sxx, syy, sxyr, sxyi, &ws);
    for (k = 0; k < nf; k++) {
        r[k] = sxx[k] > 0 ? hypot(sxyr[k], sxyi[k]) / sxx[k] : 0;
        theta[k] = atan2(sxyi[k], sxyr[k]);
    }
    freqs(f, nf, nfft, fs);
    *lenf = *lenr = *lenthenta = nf;
    free(sxx); free(syy); free(sxyr); free(sxyi);
}

void Coherence(double *InputX, double *InputY, double fftsize, double fs, double *f, double *coxy,
               int lenx, int leny, int *lenf, int *lencoxy)
{
    int nfft = (int)fftsize, nf = nfft / 2 + 1, k;
    double ws, *sxx = malloc(sizeof(double) * nf), *syy = malloc(sizeof(double) * nf);
    double *sxyr = malloc(sizeof(double) * nf), *sxyi = malloc(sizeof(double) * nf);
    welch(InputX, InputY, lenx < leny ? lenx : leny, nfft, sxx, syy, sxyr, sxyi, &ws);
    for (k = 0; k < nf; k++) {
        double d = sxx[k] * syy[k];
        coxy[k] = d > 0 ? (sxyr[k] * sxyr[k] + sxyi[k] * sxyi[k]) / d : 0;
    }
    freqs(f, nf, nfft, fs);
    *lenf = *lencoxy = nf;
    free(sxx); free(syy); free(sxyr); free(sxyi);
}
