/*
 * Stand-in for the Windows MCI video device (winmm.dll: mciSendStringA, mciGetErrorStringA) and
 * for kernel32's Sleep, for running FSTutor under Mono. src/App.config maps those DLLs here.
 * It renders no video. It keeps the devices that "open" opened, follows the commands the program
 * sends (a "play ... wait" blocks for as long as the frames take at the set speed) and writes each
 * command it is sent as one line to standard output, or appends it to the file named by MCI_LOG.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>
#include <unistd.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289
#define MAX_DEVICES 8

struct device {
    char alias[64];
    long speed;     /* thousandths of normal speed */
    long position;  /* current frame */
};

static struct device devices[MAX_DEVICES];
static int device_count;

static void log_command(const char *command)
{
    const char *path = getenv("MCI_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stdout;
    if (!out)
        return;
    fprintf(out, "%s\n", command);
    if (out == stdout)
        fflush(out);
    else
        fclose(out);
}

static struct device *find_device(const char *alias)
{
    for (int i = 0; i < device_count; i++)
        if (strcasecmp(devices[i].alias, alias) == 0)
            return &devices[i];
    return NULL;
}

/* The word after keyword in the command, or NULL. */
static const char *word_after(char **words, int count, const char *keyword)
{
    for (int i = 0; i + 1 < count; i++)
        if (strcasecmp(words[i], keyword) == 0)
            return words[i + 1];
    return NULL;
}

/* open "<file>" type <type> alias <alias> ...: the file is a Windows path, read with backslashes. */
static int open_device(const char *command, char **words, int count)
{
    const char *start = strchr(command, '"');
    const char *end = start ? strchr(start + 1, '"') : NULL;
    const char *alias = word_after(words, count, "alias");
    if (!end || !alias)
        return MCIERR_UNRECOGNIZED_COMMAND;
    char path[4096];
    size_t length = (size_t)(end - start - 1);
    if (length >= sizeof path)
        return MCIERR_FILE_NOT_FOUND;
    memcpy(path, start + 1, length);
    path[length] = '\0';
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, R_OK) != 0)
        return MCIERR_FILE_NOT_FOUND;
    if (find_device(alias))
        return MCIERR_DUPLICATE_ALIAS;
    if (device_count == MAX_DEVICES || strlen(alias) >= sizeof devices[0].alias)
        return MCIERR_UNRECOGNIZED_COMMAND;
    struct device *device = &devices[device_count++];
    strcpy(device->alias, alias);
    device->speed = 1000;
    device->position = 0;
    return 0;
}

static int run(const char *command)
{
    char copy[4096];
    char *words[64];
    int count = 0;
    snprintf(copy, sizeof copy, "%s", command);
    for (char *word = strtok(copy, " "); word && count < 64; word = strtok(NULL, " "))
        words[count++] = word;
    if (count < 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (strcasecmp(words[0], "open") == 0)
        return open_device(command, words, count);

    struct device *device = find_device(words[1]);
    if (strcasecmp(words[0], "close") == 0) {
        if (!device)
            return MCIERR_INVALID_DEVICE_NAME;
        *device = devices[--device_count];
        return 0;
    }
    int known = strcasecmp(words[0], "put") == 0 || strcasecmp(words[0], "set") == 0
        || strcasecmp(words[0], "seek") == 0 || strcasecmp(words[0], "play") == 0;
    if (!known)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (!device)
        return MCIERR_INVALID_DEVICE_NAME;

    if (strcasecmp(words[0], "put") == 0)
        return 0;
    if (strcasecmp(words[0], "set") == 0) {
        const char *speed = word_after(words, count, "speed");
        if (speed) {
            device->speed = atol(speed);
            return 0;
        }
        const char *format = word_after(words, count, "format");
        return format && strcasecmp(format, "frames") == 0 ? 0 : MCIERR_UNRECOGNIZED_COMMAND;
    }
    if (strcasecmp(words[0], "seek") == 0) {
        const char *to = word_after(words, count, "to");
        if (!to)
            return MCIERR_UNRECOGNIZED_COMMAND;
        device->position = atol(to);
        return 0;
    }
    /* play <alias> from <a> to <b> [wait] */
    const char *from = word_after(words, count, "from");
    const char *to = word_after(words, count, "to");
    if (from)
        device->position = atol(from);
    long stop = to ? atol(to) : device->position;
    long frames = stop - device->position;
    device->position = stop;
    if (strcasecmp(words[count - 1], "wait") == 0 && frames > 0 && device->speed > 0)
        usleep((useconds_t)(frames * 1000000.0 / 30.0 * 1000.0 / device->speed));
    return 0;
}

int mciSendStringA(const char *command, char *returnString, int64_t returnLength, int64_t *callback)
{
    (void)returnString;
    (void)returnLength;
    (void)callback;
    if (!command)
        return MCIERR_UNRECOGNIZED_COMMAND;
    log_command(command);
    return run(command);
}

int mciGetErrorStringA(int error, char *buffer, int length)
{
    const char *text;
    switch (error) {
    case MCIERR_UNRECOGNIZED_COMMAND: text = "The driver cannot recognize the specified command."; break;
    case MCIERR_INVALID_DEVICE_NAME: text = "The specified device is not open or is not recognized by MCI."; break;
    case MCIERR_FILE_NOT_FOUND: text = "Cannot find the specified file."; break;
    case MCIERR_DUPLICATE_ALIAS: text = "The specified alias is already being used in this application."; break;
    default: return 0;
    }
    if (!buffer || length <= 0)
        return 0;
    snprintf(buffer, (size_t)length, "%s", text);
    return 1;
}

int Sleep(short milliseconds)
{
    if (milliseconds > 0)
        usleep((useconds_t)milliseconds * 1000);
    return 0;
}
