/* Stands in for B100.dll, the SDK of the TW-IR102 reader, as dralaVia's startTWIR calls it (B100Demo/B100API.vb):
 * F_Init keeps the record callback, F_StartRecord listens on ip:port (TCP) and hands each record line received to it,
 * F_StopRecord stops listening, F_StartLog(1) prints each record on stderr.
 * A record is one line of eight comma-separated fields, the callback's arguments after ip (which is the sender's address):
 *     dev,userid,worksn,name,idcard,iccard,datetime,recogtype        e.g.  TWIR01,1,1,Gate,0,0,2025-03-03 09:15:00,1
 * Results are as startTWIR reads them (it takes any result but 0 from F_StartRecord as a port it cannot open, though
 * B100API.vb's notes give 1 for success): 0 when done, 1 when not, 2 from F_StartRecord when already listening.
 * Built with gcc into dralaVia's output as libB100.so (B100.targets); dralaVia.exe.config maps B100.dll to it. */
#include <arpa/inet.h>
#include <pthread.h>
#include <stdio.h>
#include <string.h>
#include <sys/socket.h>
#include <unistd.h>

/* Declare and an unattributed delegate use the platform's convention: stdcall on 32-bit x86, the only one elsewhere. */
#if defined(__i386__)
#define WINAPI __attribute__((stdcall))
#else
#define WINAPI
#endif

/* P_RECORD_CALLBACK: nine ANSI strings (UTF-8 under Mono), an Integer back. */
typedef int (WINAPI *record_callback)(const char *ip, const char *dev, const char *userid, const char *worksn, const char *name,
                                      const char *idcard, const char *iccard, const char *datetime, const char *recogtype);

static record_callback on_record;
static int logging, listener = -1;
static pthread_t acceptor;

int WINAPI F_Init(void *enrollFunc, void *msgFunc, record_callback recordFunc)
{
    on_record = recordFunc;
    return 0;
}

void WINAPI F_StartLog(int enabled) { logging = enabled; }

/* One connection, on its own thread: each line is a record for the callback. */
static void *serve(void *arg)
{
    int c = (int)(long)arg;
    struct sockaddr_in peer;
    socklen_t len = sizeof peer;
    char ip[INET_ADDRSTRLEN] = "", line[1024];
    FILE *in = fdopen(c, "r");
    if (getpeername(c, (struct sockaddr *)&peer, &len) == 0) inet_ntop(AF_INET, &peer.sin_addr, ip, sizeof ip);
    while (fgets(line, sizeof line, in)) {
        char *f[8] = { line };
        int n = 1;
        line[strcspn(line, "\r\n")] = 0;
        for (char *p = line; *p && n < 8; p++)
            if (*p == ',') { *p = 0; f[n++] = p + 1; }
        if (n < 8) continue;
        if (logging) fprintf(stderr, "B100: record from %s: %s %s %s %s %s %s %s %s\n", ip, f[0], f[1], f[2], f[3], f[4], f[5], f[6], f[7]);
        if (on_record) on_record(ip, f[0], f[1], f[2], f[3], f[4], f[5], f[6], f[7]);
    }
    fclose(in);
    return NULL;
}

static void *accept_loop(void *unused)
{
    int c;
    pthread_t t;
    while ((c = accept(listener, NULL, NULL)) >= 0)
        if (pthread_create(&t, NULL, serve, (void *)(long)c) == 0) pthread_detach(t); else close(c);
    return NULL;
}

int WINAPI F_StartRecord(const char *ip, int port)
{
    struct sockaddr_in a = { .sin_family = AF_INET, .sin_port = htons(port) };
    int one = 1;
    if (listener >= 0) return 2;
    if (!ip || inet_pton(AF_INET, ip, &a.sin_addr) != 1 || (listener = socket(AF_INET, SOCK_STREAM, 0)) < 0) return 1;
    setsockopt(listener, SOL_SOCKET, SO_REUSEADDR, &one, sizeof one);
    if (bind(listener, (struct sockaddr *)&a, sizeof a) < 0 || listen(listener, 8) < 0 || pthread_create(&acceptor, NULL, accept_loop, NULL) != 0) {
        close(listener);
        listener = -1;
        return 1;
    }
    return 0;
}

int WINAPI F_StopRecord(void)
{
    if (listener < 0) return 1;
    shutdown(listener, SHUT_RDWR);
    pthread_join(acceptor, NULL);
    close(listener);
    listener = -1;
    return 0;
}
