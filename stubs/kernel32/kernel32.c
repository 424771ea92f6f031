/* Stand-in for the Windows kernel32 library, built as libkernel32.so beside the program.
   Only the calls the program makes: GetVolumeInformationA (the serial of the file system that
   holds the root path given; a root that begins with "/" stands for the root of the file
   system, "/", as "C:\" does for the drive; 0 returned where that root does not exist, as
   Windows does),
   GetUserDefaultLCID, and GetLocaleInfoA for LOCALE_SDECIMAL (the locale's decimal point). */
#include <locale.h>
#include <string.h>
#include <sys/statvfs.h>

#define LOCALE_SDECIMAL 14

int GetVolumeInformationA(const char *root, char *name, int name_size, int *serial,
                          int *max_component, int *flags, char *fs_name, int fs_name_size)
{
    struct statvfs st;
    if (root != NULL && root[0] == '/')
        root = "/";
    if (root == NULL || statvfs(root, &st) != 0)
        return 0;
    if (serial) *serial = (int)st.f_fsid;
    if (max_component) *max_component = (int)st.f_namemax;
    if (flags) *flags = 0;
    if (name && name_size > 0) name[0] = '\0';
    if (fs_name && fs_name_size > 0) fs_name[0] = '\0';
    return 1;
}

int GetUserDefaultLCID(void)
{
    return 0x0400; /* LOCALE_USER_DEFAULT */
}

/* With cchData 0 the length needed, terminating null included, is returned; a smaller buffer
   gets nothing. */
int GetLocaleInfoA(int locale, int lctype, char *data, int cch)
{
    char old[64], value[8];
    int needed;
    (void)locale;
    if (lctype != LOCALE_SDECIMAL)
        return 0;
    strncpy(old, setlocale(LC_NUMERIC, NULL), sizeof old - 1);
    old[sizeof old - 1] = '\0';
    setlocale(LC_NUMERIC, "");
    strncpy(value, localeconv()->decimal_point, sizeof value - 1);
    value[sizeof value - 1] = '\0';
    setlocale(LC_NUMERIC, old);
    needed = (int)strlen(value) + 1;
    if (cch == 0)
        return needed;
    if (data == NULL || cch < needed)
        return 0;
    memcpy(data, value, (size_t)needed);
    return needed;
}
