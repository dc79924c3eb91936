/*
 * Appends timestamped debug and error lines to trace.txt in the application folder, with one
 * static lock serialising every write. Error always writes to the file, while Debug writes only
 * when its caller passes true. If a write throws, the exception message and the formatted line are
 * shown through MessagesHelper instead.
 */
using System;
using System.IO;
using System.Text;

using Torrobex.Shared;
using Torrobex.UI;

namespace Torrobex.Logs
{
  internal class LogHelper
  {
    private enum LogType
    {
      [System.Reflection.ObfuscationAttribute(Exclude = true)]
      Debug,
      [System.Reflection.ObfuscationAttribute(Exclude = true)]
      Error,
    }

    private static readonly object fileLock = new object();

    private static void LogToFile(LogType logType, string tag, string message)
    {
      // Formatted before taking the lock, so the timestamp is the time of the call rather than the
      // time the lock was acquired.
      var s = $"{DateTime.Now} - {logType} - {tag} - {message}";

      lock (fileLock)
      {
        try
        {
          string appFolder = PlatformHelper.AppFolder;

          // A blank folder path skips the write silently, and no error is shown.
          if (!string.IsNullOrWhiteSpace(appFolder))
          {
            if (!Directory.Exists(appFolder))
            {
              Directory.CreateDirectory(appFolder);
            }

            string filename = Path.Combine(appFolder, "trace.txt");

            File.AppendAllText(filename, s + "\r\n", Encoding.UTF8);
          }
        }
        catch (Exception ex)
        {
          // This runs while fileLock is still held, so other logging calls wait until the message
          // call returns.
          var messagesHelper = new MessagesHelper();
          messagesHelper.ShowErrorMessage($"{ex.Message}\r\n\r\n{s}");
        }
      }
    }

    private static void Log(LogType logType, string tag, string message, bool writeToFile)
    {
      if (writeToFile)
      {
        LogToFile(logType, tag, message);
      }
    }

    internal static string LogFilename
    {
      // Builds the same path that LogToFile writes to, but without its blank-folder check.
      get { return Path.Combine(PlatformHelper.AppFolder, "trace.txt"); }
    }

    internal static void Debug(string tag, string message, bool writeToFile = false)
    { Log(LogType.Debug, tag, message, writeToFile); }

    internal static void Error(string tag, string message)
    { Log(LogType.Error, tag, message, true); }
  }
}
