/* Stand-in for the resource editor (Resource Hacker) that the program writes out as exe.exe.
   A Win32 console program doing only the call that the change script makes:
     exe.exe -addoverwrite SourceFile, ResultFile, ResourceFile, ICONGROUP, ResourceName, ResourceLanguage
   Each image of the .ico file becomes an RT_ICON under an ID that ResultFile does not use yet,
   and icon group ResourceName is added or overwritten to point at them. */
#include <windows.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static WORD next_id = 1;

static BOOL CALLBACK note_used(HMODULE module, LPCSTR type, LPSTR name, LONG_PTR param)
{
    if (IS_INTRESOURCE(name) && LOWORD(name) >= next_id) next_id = LOWORD(name) + 1;
    return TRUE;
}

static char *trim(char *s)
{
    char *end;
    while (*s == ' ') s++;
    for (end = s + strlen(s); end > s && end[-1] == ' '; end--) *(end - 1) = 0;
    return s;
}

int main(int argc, char **argv)
{
    char line[4096] = "", *arg[6], *next, *ico, *group;
    int count = 0, i, images;
    long size;
    LPCSTR name;
    WORD lang;
    FILE *f;
    HMODULE module;
    HANDLE update;

    for (i = 2; i < argc; i++) snprintf(line + strlen(line), sizeof line - strlen(line), "%s ", argv[i]);
    for (next = strtok(line, ","); next && count < 6; next = strtok(NULL, ",")) arg[count++] = trim(next);
    if (argc < 3 || strcmp(argv[1], "-addoverwrite") || count != 6 || _stricmp(arg[3], "ICONGROUP")) {
        fprintf(stderr, "usage: %s -addoverwrite SourceFile, ResultFile, ResourceFile, ICONGROUP, ResourceName, ResourceLanguage\n", argv[0]);
        return 1;
    }
    if (!(f = fopen(arg[2], "rb"))) { fprintf(stderr, "cannot read %s\n", arg[2]); return 1; }
    fseek(f, 0, SEEK_END);
    size = ftell(f);
    rewind(f);
    ico = malloc(size);
    if (size < 6 || fread(ico, 1, size, f) != (size_t)size || *(WORD *)(ico + 2) != 1 ||
        (images = *(WORD *)(ico + 4)) == 0 || size < 6 + 16 * images) {
        fprintf(stderr, "%s is not an icon file\n", arg[2]);
        return 1;
    }
    fclose(f);
    if (strcmp(arg[0], arg[1]) && !CopyFileA(arg[0], arg[1], FALSE)) { fprintf(stderr, "cannot write %s\n", arg[1]); return 1; }
    if ((module = LoadLibraryExA(arg[1], NULL, LOAD_LIBRARY_AS_DATAFILE))) {
        EnumResourceNamesA(module, (LPCSTR)RT_ICON, note_used, 0);
        FreeLibrary(module);
    }
    name = arg[4][strspn(arg[4], "0123456789")] ? arg[4] : MAKEINTRESOURCEA(atoi(arg[4]));
    lang = (WORD)atoi(arg[5]);
    group = malloc(6 + 14 * images);
    memcpy(group, ico, 6);
    if (!(update = BeginUpdateResourceA(arg[1], FALSE))) { fprintf(stderr, "cannot open %s\n", arg[1]); return 1; }
    for (i = 0; i < images; i++) {
        char *entry = ico + 6 + 16 * i;
        DWORD bytes = *(DWORD *)(entry + 8), offset = *(DWORD *)(entry + 12);
        WORD id = next_id + i;
        if (offset + bytes > (DWORD)size) { fprintf(stderr, "%s is cut short\n", arg[2]); return 1; }
        memcpy(group + 6 + 14 * i, entry, 12);
        memcpy(group + 6 + 14 * i + 12, &id, 2);
        UpdateResourceA(update, (LPCSTR)RT_ICON, MAKEINTRESOURCEA(id), lang, ico + offset, bytes);
    }
    UpdateResourceA(update, (LPCSTR)RT_GROUP_ICON, name, lang, group, 6 + 14 * images);
    if (!EndUpdateResourceA(update, FALSE)) { fprintf(stderr, "cannot write %s\n", arg[1]); return 1; }
    return 0;
}
