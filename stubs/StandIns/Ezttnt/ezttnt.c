/* Stand-in for Ezttnt.dll, the label printer's native driver library (not available here), for
 * the program's Declare calls (ImpresionEtiquetas, dlgDetalleEnvioAntigua, clsEnvio): openport,
 * sendcommand, closeport, isready. The printer is reached over TCP on 127.0.0.1: the port number
 * the program passes (0 = LPT1, 1..4 = COM1..COM4, 5 = LPT2, from its PuertoImpresora setting) is
 * added to a base TCP port, 9100 unless the environment variable EZTTNT_PORT_BASE gives another.
 * The commands go to that port as sent; isready is 1 while the connection is open, else 0.
 * Built as libEzttnt.so (Mono finds it for "Ezttnt.dll") by stubs/StandIns/StandIns.csproj. */
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#include <sys/socket.h>
#include <netinet/in.h>
#include <arpa/inet.h>

static int fd = -1;

void closeport(void)
{
    if (fd >= 0)
        close(fd);
    fd = -1;
}

void openport(const char *no)
{
    const char *base_env = getenv("EZTTNT_PORT_BASE");
    int base = base_env && *base_env ? atoi(base_env) : 9100;
    int n = no ? atoi(no) : 0;
    struct sockaddr_in addr;

    closeport();
    fd = socket(AF_INET, SOCK_STREAM, 0);
    if (fd < 0)
        return;
    memset(&addr, 0, sizeof addr);
    addr.sin_family = AF_INET;
    addr.sin_port = htons((unsigned short)(base + n));
    addr.sin_addr.s_addr = htonl(INADDR_LOOPBACK);
    if (connect(fd, (struct sockaddr *)&addr, sizeof addr) != 0)
        closeport();
}

void sendcommand(const char *command)
{
    size_t len, sent = 0;
    if (fd < 0 || command == NULL)
        return;
    len = strlen(command);
    while (sent < len) {
        ssize_t r = send(fd, command + sent, len - sent, MSG_NOSIGNAL);
        if (r <= 0) {
            closeport();
            return;
        }
        sent += (size_t)r;
    }
}

int isready(void)
{
    return fd >= 0 ? 1 : 0;
}
