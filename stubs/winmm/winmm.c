/* Stand-in for winmm.dll's mciSendString, built as libwinmm.so beside the program,
 * where Mono finds it for DllImport("winmm.dll"). There is no sound device: it
 * plays nothing, keeps the one alias that is open, answers as MCI does, and
 * writes each command and its result to standard error. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289

static char open_alias[256];

int mciSendString(const char *command, char *buffer, int buffer_size, void *callback)
{
    char file[1024], alias[256], verb[16];
    int result = MCIERR_UNRECOGNIZED_COMMAND;
    if (sscanf(command, "open \"%1023[^\"]\" alias %255s", file, alias) == 2) {
        if (access(file, R_OK) != 0)
            result = MCIERR_FILE_NOT_FOUND;
        else if (strcmp(open_alias, alias) == 0)
            result = MCIERR_DUPLICATE_ALIAS;
        else {
            strcpy(open_alias, alias);
            result = 0;
        }
    } else if (sscanf(command, "%15s %255s", verb, alias) == 2
               && (!strcmp(verb, "play") || !strcmp(verb, "stop") || !strcmp(verb, "close"))) {
        result = open_alias[0] && strcmp(open_alias, alias) == 0 ? 0 : MCIERR_INVALID_DEVICE_NAME;
        if (result == 0 && !strcmp(verb, "close"))
            open_alias[0] = '\0';
    }
    fprintf(stderr, "winmm: %s -> %d\n", command, result);
    return result;
}
