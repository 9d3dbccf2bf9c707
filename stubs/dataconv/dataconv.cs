// Stand-in for dataconv.exe, another program of the suite that is not in this repository: it only
// shows that it was started, on its console and as a line in dataconv.log beside itself.
using System;
using System.IO;

static class DataConv
{
    static void Main()
    {
        string line = DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") + " dataconv.exe (stand-in) started";
        Console.WriteLine(line);
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dataconv.log"), line + Environment.NewLine);
    }
}
