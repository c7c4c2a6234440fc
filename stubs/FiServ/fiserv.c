/* Stands in for the FiServ.exe process name: the ElcomTcp driver (part 037) starts FiServ.exe and
 * finds or kills it by its process name "fiserv". A managed program under Mono is named after the
 * runtime, so this native launcher carries the name and runs FiServHost.exe (the stand-in server,
 * next to it) as its child; the child ends when the launcher is killed, and the launcher ends
 * with the child (the server's EXIT command). Arguments are passed on: TCP port, COM port. */
#include <libgen.h>
#include <limits.h>
#include <signal.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/prctl.h>
#include <sys/wait.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    char self[PATH_MAX], host[PATH_MAX + 32];
    ssize_t n = readlink("/proc/self/exe", self, sizeof self - 1);
    if (n < 0) return 1;
    self[n] = 0;
    snprintf(host, sizeof host, "%s/FiServHost.exe", dirname(self));

    pid_t child = fork();
    if (child < 0) return 1;
    if (child == 0) {
        char **args = calloc(argc + 2, sizeof *args);
        prctl(PR_SET_PDEATHSIG, SIGKILL);
        args[0] = "mono";
        args[1] = host;
        for (int i = 1; i < argc; i++) args[i + 1] = argv[i];
        execvp("mono", args);
        _exit(127);
    }
    int status = 0;
    waitpid(child, &status, 0);
    return WIFEXITED(status) ? WEXITSTATUS(status) : 1;
}
