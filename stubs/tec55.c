/*
 * Stand-in for the keyboard's driver DLL (tec55.dll / TEC-55.dll), a Windows DLL for a device
 * that can't be had here. It drives no keyboard: each call appends one line to the file named by
 * TEC55_LOG, or to standard output when that is unset, with the function's name and its arguments
 * as received. Built as libtec55.so for Visual Basic and as libTEC-55.so for C#; both send
 * DispStr its text as 8-bit characters.
 */
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>

static void logline(const char *format, ...)
{
    const char *path = getenv("TEC55_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stdout;
    va_list args;
    if (!out)
        return;
    va_start(args, format);
    vfprintf(out, format, args);
    va_end(args);
    fputc('\n', out);
    if (out == stdout)
        fflush(out);
    else
        fclose(out);
}

#define CALL0(name) void name(void) { logline(#name); }
#define CALL1(name) void name(int a) { logline(#name " %d", a); }

int OpenTec55(void) { logline("OpenTec55"); return 0; }
CALL0(CloseTec55)
CALL0(Reset)
CALL0(FormFeed)
CALL0(LineFeed)
CALL0(CarRet)
CALL0(BackSpace)
CALL1(Contraste)
CALL1(SetCursorON)
CALL1(SetFontExtendida)
CALL1(SetNumL)
CALL1(SetCapsL)
CALL1(BeepOn)
CALL1(BeepKeyOn)
CALL1(SetAutoRepeat)
CALL1(SetCard)

void SetEcho(int echo, int senha) { logline("SetEcho %d %d", echo, senha); }
void GoToXY(int x, int y) { logline("GoToXY %d %d", x, y); }
void DispCh(unsigned char ch) { logline("DispCh %c", ch); }
void DispChar(unsigned char ch) { logline("DispChar %c", ch); }

void DispGraph(int count, const unsigned char *bytes, int x, int y)
{
    char line[16 * 1024];
    int used = snprintf(line, sizeof line, "DispGraph %d %d %d", count, x, y);
    for (int i = 0; i < count && used < (int)sizeof line; i++)
        used += snprintf(line + used, sizeof line - used, " %d", bytes[i]);
    logline("%s", line);
}

void DispStr(const char *text) { logline("DispStr %s", text); }
