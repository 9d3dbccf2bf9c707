using System;
using System.IO;
using System.IO.Compression;
using System.Net;

/// <summary>
/// The dictionary download: the dictionary maker's service says whether a user may download (a
/// licence check), then the archive is copied in chunks and installed into the dictionary folder.
/// </summary>
internal static class DictionaryInstaller
{
  /// <summary>The environment variable that holds the address of the dictionary maker's service.</summary>
  public const string ServiceSetting = "POSTKIT2_DIC_SERVICE";

  private const int Tries = 3;

  /// <summary>
  /// Asks the service whether usrId may download the dictionary newer than the one whose date
  /// idxPath holds. 0 with url set to the download's address when it may; 1 when the service
  /// refuses; 3 when the service cannot be reached (no setting, or no answer after three tries);
  /// 4 for an answer it does not understand.
  /// </summary>
  public static int CheckWithRetry(string usrId, string idxPath, ref string url)
  {
    string service = Environment.GetEnvironmentVariable(ServiceSetting);
    if (string.IsNullOrEmpty(service))
    {
      return 3;
    }
    string date = File.Exists(idxPath) ? File.ReadAllText(idxPath).Trim() : "";
    string query = service + "?id=" + Uri.EscapeDataString(usrId) + "&date=" + Uri.EscapeDataString(date);
    for (int attempt = 1; ; attempt++)
    {
      try
      {
        string answer;
        using (var client = new WebClient())
        {
          answer = client.DownloadString(query).Trim();
        }
        if (answer == "NG")
        {
          return 1;
        }
        if (answer.StartsWith("OK "))
        {
          url = answer.Substring(3).Trim();
          return 0;
        }
        return 4;
      }
      catch (WebException)
      {
        if (attempt >= Tries)
        {
          return 3;
        }
        System.Threading.Thread.Sleep(200);
      }
    }
  }

  public static bool TryOpenDownloadStream(ref HttpWebRequest request, ref HttpWebResponse response, ref Stream stream, string url)
  {
    try
    {
      request = (HttpWebRequest)WebRequest.Create(url);
      response = (HttpWebResponse)request.GetResponse();
      stream = response.GetResponseStream();
      return true;
    }
    catch (WebException)
    {
      return false;
    }
    catch (UriFormatException)
    {
      return false;
    }
  }

  /// <summary>The temp file that the download goes to.</summary>
  public static string AppendDicSuffix(string temp)
  {
    return Path.Combine(temp, StoreConstants.DataFileName);
  }

  /// <summary>
  /// Copies up to count bytes of the download to fs and sets percent of size. Returns the bytes
  /// copied, 0 at the end, and -1 when the transfer fails or ends short of size.
  /// </summary>
  public static int CopyChunk(ref Stream stream, ref FileStream fs, ref int pos, byte[] buffer, int count, int size, ref short percent)
  {
    try
    {
      int read = stream.Read(buffer, 0, Math.Min(count, size - pos));
      if (read <= 0)
      {
        return pos < size ? -1 : 0;
      }
      fs.Write(buffer, 0, read);
      pos += read;
      percent = (short)(pos * 100L / size);
      return read;
    }
    catch (IOException)
    {
      return -1;
    }
    catch (WebException)
    {
      return -1;
    }
  }

  /// <summary>
  /// Installs the dictionary files of the zip archive target into dicPath, replacing the old
  /// ones, and deletes target. False, with dicPath unchanged, when the archive lacks one of them.
  /// </summary>
  public static bool InstallDictionaryArchive(string target, string temp, string dicPath)
  {
    string[] names = { StoreConstants.DictionaryFileName, StoreConstants.IndexFileName, StoreConstants.SecondaryIndexFileName };
    try
    {
      using (ZipArchive archive = ZipFile.OpenRead(target))
      {
        foreach (string name in names)
        {
          if (archive.GetEntry(name) == null)
          {
            return false;
          }
        }
        foreach (string name in names)
        {
          archive.GetEntry(name).ExtractToFile(Path.Combine(dicPath, name), true);
        }
      }
      return true;
    }
    catch (InvalidDataException)
    {
      return false;
    }
    catch (IOException)
    {
      return false;
    }
    finally
    {
      File.Delete(target);
    }
  }
}
