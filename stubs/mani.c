/* Stand-in for the filter engine's Windows DLL (mani.dll), which can't be had here. It filters no
   traffic and writes no logs: it keeps the password and the settings last applied in the working
   folder, so that the control panel can sign in, read, apply and change the password.
   Each entry point answers 0 done, 3 wrong password, another code an error. */
#include <stdio.h>
#include <string.h>

#define SIFRE_DOSYASI "mani.sifre"
#define AYAR_DOSYASI "ayarlar.txt"
#define UYGULANAN_DOSYASI "mani.uygulanan"

static int kopyala(const char *kaynak, const char *hedef)
{
    char tampon[4096];
    size_t n;
    FILE *k = fopen(kaynak, "rb");
    if (!k) return 0;
    FILE *h = fopen(hedef, "wb");
    if (!h) { fclose(k); return 0; }
    while ((n = fread(tampon, 1, sizeof tampon, k)) > 0) fwrite(tampon, 1, n, h);
    fclose(k);
    return fclose(h) == 0;
}

/* The password is the first line of SIFRE_DOSYASI; without that file no password is right. */
static int sifre_dogru(const char *sifre)
{
    char kayitli[256];
    FILE *f = fopen(SIFRE_DOSYASI, "r");
    if (!f) return 0;
    if (!fgets(kayitli, sizeof kayitli, f)) kayitli[0] = 0;
    fclose(f);
    kayitli[strcspn(kayitli, "\r\n")] = 0;
    return sifre != NULL && strcmp(sifre, kayitli) == 0;
}

/* Writes the settings last applied into ayarlar.txt; with none applied yet it writes nothing. */
int dllayaroku(const char *sifre)
{
    FILE *f;
    if (!sifre_dogru(sifre)) return 3;
    f = fopen(UYGULANAN_DOSYASI, "rb");
    if (!f) return 0;
    fclose(f);
    return kopyala(UYGULANAN_DOSYASI, AYAR_DOSYASI) ? 0 : 1;
}

/* Takes ayarlar.txt as the applied settings. */
int dllayarla(const char *sifre)
{
    if (!sifre_dogru(sifre)) return 3;
    return kopyala(AYAR_DOSYASI, UYGULANAN_DOSYASI) ? 0 : 1;
}

int dllsifredegistir(const char *eski, const char *yeni)
{
    FILE *f;
    if (!sifre_dogru(eski)) return 3;
    f = fopen(SIFRE_DOSYASI, "w");
    if (!f) return 1;
    fputs(yeni, f);
    return fclose(f) == 0 ? 0 : 1;
}
