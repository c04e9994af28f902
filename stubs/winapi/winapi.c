/*
 * Stand-in for the Windows DLLs that the project declares (wsock32, kernel32, icmp, iphlpapi,
 * shell32, urlmon, wininet, winmm, user32, advapi32), for running under Mono where they do not
 * exist. Mono's dllmap sends each DLL name here. Plain but real: sockets start and clean up, Sleep
 * sleeps, inet_addr parses, memory and strings work on real memory, ICMP sends a real echo,
 * downloads are real, the registry keeps its values in a small file, iphlpapi lists this machine's
 * adapters and names it. What would open a page or touch the desktop writes one line to stderr
 * naming the call, and answers success. There is no mixer.
 */
#define _GNU_SOURCE
#include <arpa/inet.h>
#include <dlfcn.h>
#include <errno.h>
#include <ifaddrs.h>
#include <limits.h>
#include <net/if.h>
#include <netinet/in.h>
#include <netinet/ip.h>
#include <netinet/ip_icmp.h>
#include <poll.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <sys/socket.h>
#include <sys/time.h>
#include <sys/wait.h>
#include <time.h>
#include <unistd.h>

#include <stdarg.h>

#define PTR(p) ((void *)(uintptr_t)(uint32_t)(p))

/* One line naming a call that is reported, not performed: to stderr, and to $WINAPI_LOG if set. */
static void report(const char *fmt, ...)
{
    va_list args;
    va_start(args, fmt);
    fputs("[winapi] ", stderr);
    vfprintf(stderr, fmt, args);
    fputc('\n', stderr);
    va_end(args);
    const char *log = getenv("WINAPI_LOG");
    FILE *f = log && *log ? fopen(log, "a") : NULL;
    if (f) {
        va_start(args, fmt);
        vfprintf(f, fmt, args);
        fputc('\n', f);
        va_end(args);
        fclose(f);
    }
}
#define S(s) ((s) ? (s) : "")

/* ---- wsock32 ---- */
typedef struct {
    int16_t wVersion, wHighVersion;
    char szDescription[256];
    char szSystemStatus[128];
    int32_t iMaxSockets, iMaxUdpDg, lpVendorInfo;
} WSADATA_VB;

int WSAStartup(int version, WSADATA_VB *data)
{
    memset(data, 0, sizeof *data);
    data->wVersion = (int16_t)version;
    data->wHighVersion = 0x0202;
    strcpy(data->szDescription, "WinSock 2.0 (stand-in on POSIX sockets)");
    strcpy(data->szSystemStatus, "Running");
    data->iMaxSockets = 32767;
    data->iMaxUdpDg = 65467;
    return 0;
}

int WSACleanup(void) { return 0; }

int inet_addr_stub(const char *s) __asm__("inet_addr");
int inet_addr_stub(const char *s)
{
    struct in_addr a;
    if (!s || !inet_aton(s, &a)) return -1;
    return (int)a.s_addr;
}

/* ---- kernel32 ---- */
int GetCurrentProcess(void) { return -1; }

void Sleep(int ms)
{
    /* Mono's signals can cut a sleep short; the rest is slept again. */
    struct timespec left = { ms / 1000, (ms % 1000) * 1000000L };
    while (ms > 0 && nanosleep(&left, &left) < 0 && errno == EINTR) {}
}

/* The stand-in's own system folder: system32 beside this library, where netsh.exe lies. */
int GetSystemDirectoryA(char *path, int size)
{
    Dl_info info;
    char dir[PATH_MAX];
    if (!dladdr((void *)GetSystemDirectoryA, &info) || !info.dli_fname) return 0;
    snprintf(dir, sizeof dir, "%s", info.dli_fname);
    char *slash = strrchr(dir, '/');
    if (slash) *slash = 0;
    int need = (int)strlen(dir) + (int)strlen("/system32");
    if (need + 1 > size) return need + 1;
    snprintf(path, (size_t)size, "%s/system32", dir);
    return need;
}

/* Memory handed out as 32-bit integers: one pool in the low 4 GB, so they stay valid on 64-bit. */
static char *pool;
static size_t pool_used;
#define POOL_SIZE (16u << 20)
typedef struct block { uint32_t size; struct block *next; } block;
static block *free_list;

int GlobalAlloc(int flags, int bytes)
{
    (void)flags;
    if (bytes < 0) return 0;
    uint32_t size = ((uint32_t)bytes + 15u) & ~15u;
    for (block **b = &free_list; *b; b = &(*b)->next)
        if ((*b)->size >= size) {
            block *found = *b;
            *b = found->next;
            memset(found + 1, 0, found->size);
            return (int)(uintptr_t)(found + 1);
        }
    if (!pool) {
        for (uintptr_t hint = 0x10000000; hint < 0xF0000000u && !pool; hint += 0x10000000) {
            void *p = mmap((void *)hint, POOL_SIZE, PROT_READ | PROT_WRITE, MAP_PRIVATE | MAP_ANONYMOUS, -1, 0);
            if (p == MAP_FAILED) continue;
            if ((uintptr_t)p + POOL_SIZE <= 0xFFFFFFFFu) pool = p; else munmap(p, POOL_SIZE);
        }
        if (!pool) return 0;
    }
    if (pool_used + sizeof(block) + size > POOL_SIZE) return 0;
    block *b = (block *)(pool + pool_used);
    pool_used += sizeof(block) + size;
    b->size = size;
    memset(b + 1, 0, size);
    return (int)(uintptr_t)(b + 1);
}

int GlobalLock(int mem) { return mem; }

int GlobalFree(int mem)
{
    if (!mem) return 0;
    block *b = (block *)PTR(mem) - 1;
    b->next = free_list;
    free_list = b;
    return 0;
}

int lstrlenA(int p) { return p ? (int)strlen(PTR(p)) : 0; }

int lstrlenW(int p)
{
    const uint16_t *w = PTR(p);
    int n = 0;
    if (w) while (w[n]) n++;
    return n;
}

int lstrcpyA(char *dst, int src)
{
    strcpy(dst, PTR(src));
    return (int)(uintptr_t)dst;
}

void RtlMoveMemory(void *dst, const void *src, int count) { memmove(dst, src, (size_t)count); }

/* ---- icmp ---- */
typedef struct {
    int32_t Address, Status, RoundTripTime, DataSize, DataPointer;
    uint8_t Ttl, Tos, Flags, OptionsSize;
    int32_t OptionsData;
    char Data[2050];
} ECHO_REPLY_VB;

#define IP_REQ_TIMED_OUT 11010
#define IP_GENERAL_FAILURE 11050

int IcmpCreateFile(void) { return 1; }
int IcmpCloseHandle(int handle) { (void)handle; return 1; }

static uint16_t checksum(const void *data, size_t len)
{
    const uint8_t *p = data;
    uint32_t sum = 0;
    for (size_t i = 0; i + 1 < len; i += 2) sum += (uint32_t)(p[i] << 8 | p[i + 1]);
    if (len & 1) sum += (uint32_t)p[len - 1] << 8;
    while (sum >> 16) sum = (sum & 0xffff) + (sum >> 16);
    return htons((uint16_t)~sum);
}

static long now_ms(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec * 1000L + t.tv_nsec / 1000000L;
}

int IcmpSendEcho(int handle, int dest, const char *data, int size, int options, ECHO_REPLY_VB *reply, int replySize, int timeout)
{
    (void)handle; (void)options; (void)replySize;
    static uint16_t seq;
    int raw = 1;
    int fd = socket(AF_INET, SOCK_RAW, IPPROTO_ICMP);
    if (fd < 0) { raw = 0; fd = socket(AF_INET, SOCK_DGRAM, IPPROTO_ICMP); }
    memset(reply, 0, sizeof *reply);
    reply->Address = dest;
    if (fd < 0) { reply->Status = IP_GENERAL_FAILURE; return 0; }
    if (size < 0) size = 0;
    if (size > 1472) size = 1472;
    unsigned char packet[8 + 1472];
    struct icmphdr *h = (struct icmphdr *)packet;
    memset(packet, 0, sizeof packet);
    h->type = ICMP_ECHO;
    h->un.echo.id = htons((uint16_t)getpid());
    h->un.echo.sequence = htons(++seq);
    if (data) memcpy(packet + 8, data, (size_t)size);
    h->checksum = checksum(packet, 8 + (size_t)size);
    struct sockaddr_in to = { .sin_family = AF_INET, .sin_addr.s_addr = (in_addr_t)dest };
    long start = now_ms();
    if (sendto(fd, packet, 8 + (size_t)size, 0, (struct sockaddr *)&to, sizeof to) < 0) {
        close(fd);
        reply->Status = IP_GENERAL_FAILURE;
        return 0;
    }
    for (;;) {
        long left = timeout - (now_ms() - start);
        struct pollfd p = { .fd = fd, .events = POLLIN };
        if (left <= 0) break;
        int ready = poll(&p, 1, (int)left);
        if (ready < 0 && errno == EINTR) continue;
        if (ready <= 0) break;
        unsigned char in[2048];
        struct sockaddr_in from;
        socklen_t fromlen = sizeof from;
        ssize_t n = recvfrom(fd, in, sizeof in, 0, (struct sockaddr *)&from, &fromlen);
        if (n <= 0) continue;
        unsigned char *icmp = in;
        uint8_t ttl = 0;
        if (raw) {
            struct iphdr *ip = (struct iphdr *)in;
            ttl = ip->ttl;
            icmp = in + ip->ihl * 4;
            n -= ip->ihl * 4;
        }
        struct icmphdr *r = (struct icmphdr *)icmp;
        if (n < 8 || r->type != ICMP_ECHOREPLY || r->un.echo.sequence != h->un.echo.sequence) continue;
        if (raw && r->un.echo.id != h->un.echo.id) continue;
        if (from.sin_addr.s_addr != (in_addr_t)dest) continue;
        reply->Status = 0;
        reply->Address = (int32_t)from.sin_addr.s_addr;
        reply->RoundTripTime = (int32_t)(now_ms() - start);
        reply->DataSize = (int32_t)(n - 8);
        memcpy(reply->Data, icmp + 8, (size_t)(n - 8) < sizeof reply->Data ? (size_t)(n - 8) : sizeof reply->Data);
        reply->DataPointer = (int32_t)(uintptr_t)reply->Data;
        reply->Ttl = ttl ? ttl : 64;
        close(fd);
        return 1;
    }
    close(fd);
    reply->Status = IP_REQ_TIMED_OUT;
    return 0;
}

/* ---- iphlpapi: the records as the 32-bit declarations lay them out; the first byte of the caller's
 * buffer is passed by reference. Adapters are the interfaces with an IPv4 address, loopback aside. ---- */
#define ERROR_BUFFER_OVERFLOW 111
#define ERROR_NO_DATA 232
typedef struct { int32_t Next; char IpAddress[16], IpMask[16]; int32_t Context; } IP_ADDR_STRING_VB;
typedef struct {
    int32_t Next, ComboIndex; char AdapterName[260], Description[132]; int32_t AddressLength;
    unsigned char Address[8]; int32_t Index, Type, DhcpEnabled, CurrentIpAddress;
    IP_ADDR_STRING_VB IpAddressList, GatewayList, DhcpServer; int32_t HaveWins;
    IP_ADDR_STRING_VB PrimaryWinsServer, SecondaryWinsServer; int32_t LeaseObtained, LeaseExpires;
} IP_ADAPTER_INFO_VB;
typedef struct {
    char HostName[132], DomainName[132]; int32_t CurrentDnsServer; IP_ADDR_STRING_VB DnsServerList;
    int32_t NodeType; char ScopeId[260]; int32_t EnableRouting, EnableProxy, EnableDns;
} FIXED_INFO_VB;

static int is_adapter(const struct ifaddrs *a)
{
    return a->ifa_addr && a->ifa_addr->sa_family == AF_INET && !(a->ifa_flags & IFF_LOOPBACK);
}

int GetAdaptersInfo(IP_ADAPTER_INFO_VB *buffer, int *size)
{
    struct ifaddrs *list, *a;
    int count = 0;
    if (getifaddrs(&list) != 0) return ERROR_NO_DATA;
    for (a = list; a; a = a->ifa_next) count += is_adapter(a);
    if (count == 0 || *size < count * (int)sizeof *buffer) {
        freeifaddrs(list);
        if (count == 0) return ERROR_NO_DATA;
        *size = count * (int)sizeof *buffer;
        return ERROR_BUFFER_OVERFLOW;
    }
    memset(buffer, 0, count * sizeof *buffer);
    IP_ADAPTER_INFO_VB *info = buffer;
    for (a = list; a; a = a->ifa_next) {
        if (!is_adapter(a)) continue;
        snprintf(info->AdapterName, sizeof info->AdapterName, "%s", a->ifa_name);
        snprintf(info->Description, sizeof info->Description, "%s", a->ifa_name);
        info->Index = info->ComboIndex = (int32_t)if_nametoindex(a->ifa_name);
        info->Type = 6; /* MIB_IF_TYPE_ETHERNET */
        inet_ntop(AF_INET, &((struct sockaddr_in *)a->ifa_addr)->sin_addr, info->IpAddressList.IpAddress, 16);
        if (a->ifa_netmask) inet_ntop(AF_INET, &((struct sockaddr_in *)a->ifa_netmask)->sin_addr, info->IpAddressList.IpMask, 16);
        /* Next holds the low 32 bits of the next record's address, as the declarations do. */
        if (info > buffer) info[-1].Next = (int32_t)(uintptr_t)info;
        info++;
    }
    freeifaddrs(list);
    return 0;
}

int GetNetworkParams(FIXED_INFO_VB *buffer, int *size)
{
    if (*size < (int)sizeof *buffer) {
        *size = (int)sizeof *buffer;
        return ERROR_BUFFER_OVERFLOW;
    }
    memset(buffer, 0, sizeof *buffer);
    gethostname(buffer->HostName, sizeof buffer->HostName - 1);
    if (getdomainname(buffer->DomainName, sizeof buffer->DomainName - 1) != 0 || !strcmp(buffer->DomainName, "(none)"))
        buffer->DomainName[0] = 0;
    return 0;
}

/* ---- shell32, user32, wininet, winmm: reported, not performed ---- */
typedef struct { int32_t cbSize, hWnd, uID, uFlags, uCallbackMessage, hIcon; char szTip[64]; } NOTIFYICONDATA_VB;

int Shell_NotifyIconA(int message, NOTIFYICONDATA_VB *data)
{
    report("Shell_NotifyIcon message=%d tip=\"%.64s\"", message, data ? data->szTip : "");
    return 1;
}

int ShellExecuteA(int hwnd, const char *op, const char *file, const char *params, const char *dir, int show)
{
    (void)hwnd;
    report("ShellExecute op=\"%s\" file=\"%s\" params=\"%s\" dir=\"%s\" show=%d", S(op), S(file), S(params), S(dir), show);
    return 42;
}

int SetForegroundWindow(int hwnd) { report("SetForegroundWindow hwnd=%d", hwnd); return 1; }

intptr_t SendMessageW(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam)
{
    report("SendMessageW hwnd=%ld msg=0x%x wparam=%ld lparam=0x%lx", (long)hwnd, msg, (long)wparam, (long)lparam);
    return 0;
}

int DeleteUrlCacheEntryA(const char *url) { report("DeleteUrlCacheEntry url=\"%s\"", S(url)); return 1; }

int sndPlaySoundA(const char *sound, int flags) { report("sndPlaySound sound=\"%s\" flags=%d", S(sound), flags); return 1; }

#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_INVALHANDLE 5
int mixerGetNumDevs(void) { return 0; }
int mixerOpen(int *phmx, int id, int cb, int inst, int flags) { (void)id; (void)cb; (void)inst; (void)flags; if (phmx) *phmx = 0; return MMSYSERR_BADDEVICEID; }
int mixerGetDevCapsA(int id, void *caps, int size) { (void)id; (void)caps; (void)size; return MMSYSERR_BADDEVICEID; }
int mixerGetID(int h, int id, int flags) { (void)h; (void)id; (void)flags; return MMSYSERR_INVALHANDLE; }
int mixerClose(int h) { (void)h; return MMSYSERR_INVALHANDLE; }
int mixerGetLineInfoA(int h, void *line, int flags) { (void)h; (void)line; (void)flags; return MMSYSERR_INVALHANDLE; }
int mixerGetLineControlsA(int h, void *controls, int flags) { (void)h; (void)controls; (void)flags; return MMSYSERR_INVALHANDLE; }
int mixerGetControlDetailsA(int h, void *details, int flags) { (void)h; (void)details; (void)flags; return MMSYSERR_INVALHANDLE; }
int mixerSetControlDetails(int h, void *details, int flags) { (void)h; (void)details; (void)flags; return MMSYSERR_INVALHANDLE; }
int mixerMessage(int h, int msg, int p1, int p2) { (void)h; (void)msg; (void)p1; (void)p2; return MMSYSERR_INVALHANDLE; }

/* ---- urlmon: a real download, handed to Python's urllib (which follows http_proxy) ---- */
#define INET_E_DOWNLOAD_FAILURE ((int)0x800C0008)
int URLDownloadToFileA(int caller, const char *url, const char *file, int reserved, int callback)
{
    (void)caller; (void)reserved; (void)callback;
    char path[PATH_MAX];
    snprintf(path, sizeof path, "%s", S(file));
    for (char *c = path; *c; c++) if (*c == '\\') *c = '/';
    pid_t pid = fork();
    if (pid == 0) {
        execlp("python3", "python3", "-c",
               "import sys, urllib.parse, urllib.request\n"
               "try:\n"
               "    url = urllib.parse.quote(sys.argv[1], safe=\":/?&=%#+@;,~\")\n"
               "    with urllib.request.urlopen(url, timeout=30) as r: body = r.read()\n"
               "except Exception as e: sys.exit('[winapi] URLDownloadToFile %s: %s' % (sys.argv[1], e))\n"
               "with open(sys.argv[2], 'wb') as f: f.write(body)",
               S(url), path, (char *)NULL);
        _exit(127);
    }
    int status;
    if (pid < 0) return INET_E_DOWNLOAD_FAILURE;
    while (waitpid(pid, &status, 0) < 0)
        if (errno != EINTR) return INET_E_DOWNLOAD_FAILURE;
    return WIFEXITED(status) && WEXITSTATUS(status) == 0 ? 0 : INET_E_DOWNLOAD_FAILURE;
}

/* ---- advapi32: values kept as lines "key\name=value" in $WINAPI_REGISTRY or ~/.winapi-registry ---- */
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_INVALID_HANDLE 6
#define ERROR_MORE_DATA 234
static char *keys[64];

static const char *registry_file(void)
{
    static char path[PATH_MAX];
    const char *env = getenv("WINAPI_REGISTRY");
    if (env && *env) return env;
    snprintf(path, sizeof path, "%s/.winapi-registry", getenv("HOME") ? getenv("HOME") : ".");
    return path;
}

static const char *root_name(int hkey)
{
    switch ((unsigned)hkey) {
    case 0x80000000u: return "HKEY_CLASSES_ROOT";
    case 0x80000001u: return "HKEY_CURRENT_USER";
    case 0x80000002u: return "HKEY_LOCAL_MACHINE";
    case 0x80000003u: return "HKEY_USERS";
    default: return NULL;
    }
}

static const char *key_path(int hkey)
{
    if (root_name(hkey)) return root_name(hkey);
    int i = hkey - 0x100;
    return i >= 0 && i < 64 ? keys[i] : NULL;
}

int RegOpenKeyExA(int hkey, const char *subkey, int options, int sam, int *result)
{
    (void)options; (void)sam;
    const char *parent = key_path(hkey);
    if (!parent) return ERROR_INVALID_HANDLE;
    for (int i = 0; i < 64; i++)
        if (!keys[i]) {
            size_t n = strlen(parent) + strlen(S(subkey)) + 2;
            keys[i] = malloc(n);
            snprintf(keys[i], n, "%s%s%s", parent, subkey && *subkey ? "\\" : "", S(subkey));
            *result = 0x100 + i;
            return 0;
        }
    return ERROR_INVALID_HANDLE;
}

int RegCloseKey(int hkey)
{
    int i = hkey - 0x100;
    if (i < 0 || i >= 64 || !keys[i]) return root_name(hkey) ? 0 : ERROR_INVALID_HANDLE;
    free(keys[i]);
    keys[i] = NULL;
    return 0;
}

/* Finds "key\name=" in the file; returns the value (malloc'd) or NULL. */
static char *reg_read(const char *key, const char *name)
{
    FILE *f = fopen(registry_file(), "r");
    if (!f) return NULL;
    char line[4096], prefix[2048], *found = NULL;
    snprintf(prefix, sizeof prefix, "%s\\%s=", key, S(name));
    while (fgets(line, sizeof line, f)) {
        line[strcspn(line, "\n")] = 0;
        if (strncmp(line, prefix, strlen(prefix)) == 0) { free(found); found = strdup(line + strlen(prefix)); }
    }
    fclose(f);
    return found;
}

int RegQueryValueExA(int hkey, const char *name, int reserved, int *type, char *data, int *size)
{
    (void)reserved;
    const char *key = key_path(hkey);
    if (!key) return ERROR_INVALID_HANDLE;
    char *value = reg_read(key, name);
    if (!value) return ERROR_FILE_NOT_FOUND;
    int need = (int)strlen(value) + 1;
    if (type) *type = 1;
    if (!data || *size < need) { *size = need; free(value); return ERROR_MORE_DATA; }
    memcpy(data, value, (size_t)need);
    *size = need;
    free(value);
    return 0;
}

int RegSetValueExA(int hkey, const char *name, int reserved, int type, const char *value, int size)
{
    (void)reserved; (void)type;
    const char *key = key_path(hkey);
    if (!key) return ERROR_INVALID_HANDLE;
    FILE *f = fopen(registry_file(), "a");
    if (!f) return ERROR_FILE_NOT_FOUND;
    int n = 0;
    while (n < size && value[n] && value[n] != '\n') n++;
    fprintf(f, "%s\\%s=%.*s\n", key, S(name), n, value);
    fclose(f);
    return 0;
}
