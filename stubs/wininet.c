/* Stand-in for wininet.dll (see README): Mono loads it as libwininet.so for the WinINet functions that Module1
   declares. FTP goes through Debian's libcurl. Handles are small integers, as the program keeps them in Integers.
   WININET_FTP_ADDRESS ("address" or "address:port") sends every FTP connection there instead of to the host the
   program names, as a hosts entry would; without it the named host and port are used. Errors are left in errno,
   which Marshal.GetLastWin32Error reads, as WinINet error numbers. */
#include <curl/curl.h>
#include <errno.h>
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAX_HANDLES 256
#define INTERNET_SERVICE_FTP 1
#define INTERNET_FLAG_PASSIVE 0x08000000
#define FTP_TRANSFER_TYPE_ASCII 1
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_INVALID_HANDLE 6
#define ERROR_INVALID_PARAMETER 87
#define ERROR_INTERNET_TIMEOUT 12002
#define ERROR_INTERNET_EXTENDED_ERROR 12003
#define ERROR_INTERNET_NAME_NOT_RESOLVED 12007
#define ERROR_INTERNET_INCORRECT_PASSWORD 12014
#define ERROR_INTERNET_CANNOT_CONNECT 12029
#define ERROR_INTERNET_CONNECTION_RESET 12031

struct handle {
    int used;
    CURL *curl;       /* set for an FTP connection, NULL for a session */
    char *base;       /* ftp://address:port/ */
    int passive;
};

static struct handle handles[MAX_HANDLES];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

static int wininet_error(CURLcode code)
{
    switch (code) {
    case CURLE_COULDNT_RESOLVE_HOST: return ERROR_INTERNET_NAME_NOT_RESOLVED;
    case CURLE_COULDNT_CONNECT: return ERROR_INTERNET_CANNOT_CONNECT;
    case CURLE_LOGIN_DENIED: return ERROR_INTERNET_INCORRECT_PASSWORD;
    case CURLE_OPERATION_TIMEDOUT: return ERROR_INTERNET_TIMEOUT;
    case CURLE_SEND_ERROR: case CURLE_RECV_ERROR: case CURLE_GOT_NOTHING: case CURLE_PARTIAL_FILE:
        return ERROR_INTERNET_CONNECTION_RESET;
    default: return ERROR_INTERNET_EXTENDED_ERROR;
    }
}

static int new_handle(void)
{
    for (int i = 0; i < MAX_HANDLES; i++)
        if (!handles[i].used) {
            memset(&handles[i], 0, sizeof handles[i]);
            handles[i].used = 1;
            return i + 1;
        }
    return 0;
}

static struct handle *find(int h)
{
    return h > 0 && h <= MAX_HANDLES && handles[h - 1].used ? &handles[h - 1] : NULL;
}

static void release(struct handle *e)
{
    if (e->curl)
        curl_easy_cleanup(e->curl);
    free(e->base);
    memset(e, 0, sizeof *e);
}

int InternetOpenA(const char *agent, int access_type, const char *proxy, const char *bypass, int flags)
{
    (void) agent; (void) access_type; (void) proxy; (void) bypass; (void) flags;
    curl_global_init(CURL_GLOBAL_DEFAULT);
    pthread_mutex_lock(&lock);
    int h = new_handle();
    pthread_mutex_unlock(&lock);
    if (!h)
        errno = ERROR_INTERNET_EXTENDED_ERROR;
    return h;
}

/* Connects and logs in; answers the connection's handle, or 0 with the error set. */
int InternetConnectA(int session, const char *server, int port, const char *user, const char *password,
                     int service, int flags, int context)
{
    (void) context;
    int error = 0, h = 0;
    pthread_mutex_lock(&lock);
    if (!find(session) || find(session)->curl) {
        error = ERROR_INVALID_HANDLE;
    } else if (service != INTERNET_SERVICE_FTP || !server || !*server) {
        error = ERROR_INVALID_PARAMETER;
    } else if (!(h = new_handle())) {
        error = ERROR_INTERNET_EXTENDED_ERROR;
    } else {
        struct handle *e = find(h);
        const char *address = getenv("WININET_FTP_ADDRESS");
        char base[512];
        if (address && *address)
            snprintf(base, sizeof base, "ftp://%s/", address);
        else
            snprintf(base, sizeof base, "ftp://%s:%d/", server, port ? port : 21);
        e->base = strdup(base);
        e->passive = (flags & INTERNET_FLAG_PASSIVE) != 0;
        e->curl = curl_easy_init();
        curl_easy_setopt(e->curl, CURLOPT_URL, e->base);
        curl_easy_setopt(e->curl, CURLOPT_USERNAME, user ? user : "anonymous");
        curl_easy_setopt(e->curl, CURLOPT_PASSWORD, password ? password : "");
        curl_easy_setopt(e->curl, CURLOPT_CONNECTTIMEOUT, 15L);
        curl_easy_setopt(e->curl, CURLOPT_FTPPORT, e->passive ? NULL : "-");
        curl_easy_setopt(e->curl, CURLOPT_NOBODY, 1L);
        CURLcode code = curl_easy_perform(e->curl);
        if (code != CURLE_OK) {
            release(e);
            h = 0;
            error = wininet_error(code);
        }
    }
    pthread_mutex_unlock(&lock);
    if (error)
        errno = error;
    return h;
}

/* Uploads the local file (backslashes taken as '/') under the remote name; TRUE, or FALSE with the error set. */
int FtpPutFileA(int connection, const char *local_file, const char *remote_file, int flags, int context)
{
    (void) context;
    int error = 0;
    pthread_mutex_lock(&lock);
    struct handle *e = find(connection);
    if (!e || !e->curl) {
        error = ERROR_INVALID_HANDLE;
    } else if (!local_file || !remote_file || !*remote_file) {
        error = ERROR_INVALID_PARAMETER;
    } else {
        char *path = strdup(local_file);
        for (char *p = path; *p; p++)
            if (*p == '\\')
                *p = '/';
        FILE *file = fopen(path, "rb");
        free(path);
        if (!file) {
            error = ERROR_FILE_NOT_FOUND;
        } else {
            char *name = curl_easy_escape(e->curl, remote_file, 0);
            char *url = malloc(strlen(e->base) + strlen(name) + 1);
            strcat(strcpy(url, e->base), name);
            curl_easy_setopt(e->curl, CURLOPT_URL, url);
            curl_easy_setopt(e->curl, CURLOPT_NOBODY, 0L);
            curl_easy_setopt(e->curl, CURLOPT_UPLOAD, 1L);
            curl_easy_setopt(e->curl, CURLOPT_READDATA, file);
            /* Type A goes to the server as given, but the bytes go as they are: libcurl would turn LF into CRLF. */
            struct curl_slist *type = (flags & 3) == FTP_TRANSFER_TYPE_ASCII ? curl_slist_append(NULL, "TYPE A") : NULL;
            curl_easy_setopt(e->curl, CURLOPT_PREQUOTE, type);
            CURLcode code = curl_easy_perform(e->curl);
            curl_easy_setopt(e->curl, CURLOPT_PREQUOTE, NULL);
            curl_slist_free_all(type);
            curl_easy_setopt(e->curl, CURLOPT_UPLOAD, 0L);
            curl_easy_setopt(e->curl, CURLOPT_URL, e->base);
            fclose(file);
            free(url);
            curl_free(name);
            if (code != CURLE_OK)
                error = wininet_error(code);
        }
    }
    pthread_mutex_unlock(&lock);
    if (error)
        errno = error;
    return !error;
}

int InternetCloseHandle(int h)
{
    pthread_mutex_lock(&lock);
    struct handle *e = find(h);
    if (e)
        release(e);
    pthread_mutex_unlock(&lock);
    if (!e)
        errno = ERROR_INVALID_HANDLE;
    return e != NULL;
}

int InternetAttemptConnect(int reserved)
{
    (void) reserved;
    return 0;
}

int InternetGetConnectedState(int *flags, int reserved)
{
    (void) reserved;
    if (flags)
        *flags = 2; /* INTERNET_CONNECTION_LAN */
    return 1;
}
