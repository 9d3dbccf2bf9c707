// Stand-in for the dictionary maker's licence service that PostKit2's DownLoadDic asks: it always
// refuses (answers NG). Serves on the address given (default http://127.0.0.1:8750/) until ended.
using System;
using System.Net;
using System.Text;

static class Licence
{
    static void Main(string[] args)
    {
        var listener = new HttpListener();
        listener.Prefixes.Add(args.Length > 0 ? args[0] : "http://127.0.0.1:8750/");
        listener.Start();
        Console.WriteLine("licence stand-in: refusing every download");
        while (true)
        {
            HttpListenerContext context = listener.GetContext();
            byte[] answer = Encoding.ASCII.GetBytes("NG");
            context.Response.ContentLength64 = answer.Length;
            context.Response.OutputStream.Write(answer, 0, answer.Length);
            context.Response.Close();
        }
    }
}
