// Stands in for the remote-help program (ObneDorTeamViewer.exe) that 036 VzdialenaPomoc starts from the program's
// folder: a plain program that notes each start (time and arguments) in ObneDorTeamViewer.log beside itself and ends.
using System;
using System.IO;

namespace RemoteHelpStandIn
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            var dir = Path.GetDirectoryName(typeof(Program).Assembly.Location);
            File.AppendAllText(Path.Combine(dir, "ObneDorTeamViewer.log"), DateTime.Now.ToString("s") + " " + string.Join(" ", args) + Environment.NewLine);
            return 0;
        }
    }
}
