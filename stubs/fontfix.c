/*
 * Host workaround, not part of the program: it mends two faults of this machine's libgdiplus 6.1,
 * not of the program's code. Loaded through LD_PRELOAD for mono runs only.
 * 1. A PrivateFontCollection builds its Pango font map when it is created, before AddFontFile
 *    adds the file, so a Font made from its family is not found. This remembers the font map of
 *    each FcConfig and tells that map that its config changed once a file has been added.
 * 2. Deleting a collection (its finalizer) frees what the families and fonts made from it still
 *    use, so a later paint crashes. This keeps each private collection: its delete frees nothing.
 * Build: gcc -shared -fPIC -o stubs/fontfix.so stubs/fontfix.c -ldl -l:libfontconfig.so.1 -l:libpangoft2-1.0.so.0
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdlib.h>

typedef struct _FcConfig FcConfig;
typedef struct _FcFontSet FcFontSet;
typedef struct _PangoFcFontMap PangoFcFontMap;
typedef int FcBool;
typedef unsigned char FcChar8;

void pango_fc_font_map_config_changed(PangoFcFontMap *fcfontmap);
void *g_object_ref(void *object);

/* libgdiplus's collection: { FcFontSet *fontset; FcConfig *config; PangoFontMap *pango_font_map; } */
static struct { void **collection; FcConfig *config; PangoFcFontMap *map; FcFontSet *fontset; } *maps;
static int count;
static void **last_collection;

#define REAL(name) static __typeof__(&name) real; if (!real) real = (__typeof__(&name))dlsym(RTLD_NEXT, #name)

void *GdipAlloc(size_t size)
{
    REAL(GdipAlloc);
    void *p = real(size);
    if (size == 3 * sizeof(void *))
        last_collection = p;
    return p;
}

void pango_fc_font_map_set_config(PangoFcFontMap *fcfontmap, FcConfig *fcconfig)
{
    REAL(pango_fc_font_map_set_config);
    real(fcfontmap, fcconfig);
    maps = realloc(maps, (count + 1) * sizeof *maps);
    maps[count].collection = last_collection && last_collection[1] == (void *)fcconfig ? last_collection : NULL;
    maps[count].config = fcconfig;
    maps[count].map = g_object_ref(fcfontmap);
    maps[count++].fontset = NULL;
}

FcBool FcConfigAppFontAddFile(FcConfig *config, const FcChar8 *file)
{
    REAL(FcConfigAppFontAddFile);
    FcBool added = real(config, file);
    for (int i = 0; i < count; i++)
        if (maps[i].config == config)
            pango_fc_font_map_config_changed(maps[i].map);
    return added;
}

/* The delete clears the font map field first: a collection so marked is being deleted. */
static int deleting(void *field, int index)
{
    for (int i = 0; i < count; i++)
        if (maps[i].collection && maps[i].collection[index] == field && !maps[i].collection[2])
            return i;
    return -1;
}

void FcFontSetDestroy(FcFontSet *s)
{
    REAL(FcFontSetDestroy);
    int i = deleting(s, 0);
    if (i < 0)
        real(s);
    else
        maps[i].fontset = s;
}

void FcConfigDestroy(FcConfig *config)
{
    REAL(FcConfigDestroy);
    if (deleting(config, 1) < 0)
        real(config);
}

void GdipFree(void *ptr)
{
    REAL(GdipFree);
    for (int i = 0; i < count; i++)
        if (maps[i].collection == ptr && !maps[i].collection[2]) {
            maps[i].collection[0] = maps[i].fontset;
            maps[i].collection[1] = maps[i].config;
            maps[i].collection[2] = maps[i].map;
            return;
        }
    real(ptr);
}
