/* Stand-in fix for Debian's libgdiplus 6.1 (Pango rendering), preloaded with LD_PRELOAD: not part
 * of PhotoFrame. It makes the fonts of a PrivateFontCollection usable:
 * - libgdiplus hands a new collection's FcConfig to a new Pango font map before any file is added,
 *   and the map keeps the empty font list it read then. This library remembers which map each
 *   FcConfig went to, and after FcConfigAppFontAddFile adds a file to that config, tells the map
 *   that its config changed. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdlib.h>
#include <pango/pangofc-fontmap.h>

struct config_map { FcConfig *config; PangoFcFontMap *map; struct config_map *next; };

static struct config_map *config_maps;

static PangoFcFontMap *map_of(FcConfig *config)
{
    for (struct config_map *entry = config_maps; entry; entry = entry->next)
        if (entry->config == config)
            return entry->map;
    return NULL;
}

void pango_fc_font_map_set_config(PangoFcFontMap *map, FcConfig *config)
{
    void (*real)(PangoFcFontMap *, FcConfig *) = dlsym(RTLD_NEXT, "pango_fc_font_map_set_config");
    real(map, config);
    struct config_map *entry = malloc(sizeof *entry);
    entry->config = config;
    entry->map = g_object_ref(map);  /* outlives the collection's own reference */
    entry->next = config_maps;
    config_maps = entry;
}

FcBool FcConfigAppFontAddFile(FcConfig *config, const FcChar8 *file)
{
    FcBool (*real)(FcConfig *, const FcChar8 *) = dlsym(RTLD_NEXT, "FcConfigAppFontAddFile");
    FcBool added = real(config, file);
    PangoFcFontMap *map = map_of(config);
    if (map)
        pango_fc_font_map_config_changed(map);
    return added;
}
