// Stand-in for WinSCP's .NET assembly, which is not served and drives a Windows program.
// It has only the members the update program calls and hands the transfer on to FTP
// (the FluentFTP package).
using System;
using System.Collections.Generic;
using System.IO;
using FluentFTP;

namespace WinSCP
{
    public enum Protocol
    {
        Ftp
    }

    public sealed class SessionOptions
    {
        public Protocol Protocol { get; set; }
        public string HostName { get; set; }
        public int PortNumber { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
    }

    public sealed class FileTransferProgressEventArgs : EventArgs
    {
        public string FileName { get; internal set; }
        /// <summary>Share of the current file transferred, from 0 to 1.</summary>
        public double FileProgress { get; internal set; }
        /// <summary>Bytes per second.</summary>
        public int CPS { get; internal set; }
    }

    public delegate void FileTransferProgressEventHandler(object sender, FileTransferProgressEventArgs e);

    public sealed class TransferOperationResult
    {
        /// <summary>The local paths of the files transferred.</summary>
        public List<string> Transfers { get; } = new List<string>();
    }

    public sealed class Session : IDisposable
    {
        private FtpClient client;
        private volatile bool aborted;

        public event FileTransferProgressEventHandler FileTransferProgress;

        /// <summary>Connects and logs in; a refused login or a server that doesn't answer throws.</summary>
        public void Open(SessionOptions sessionOptions)
        {
            client = new FtpClient(sessionOptions.HostName, sessionOptions.UserName, sessionOptions.Password, sessionOptions.PortNumber);
            client.Connect();
        }

        /// <summary>Downloads every file of the remote folder into the local folder, overwriting.</summary>
        public TransferOperationResult GetFiles(string remotePath, string localPath)
        {
            TransferOperationResult result = new TransferOperationResult();
            foreach (FtpListItem item in client.GetListing(remotePath.TrimEnd('*')))
            {
                if (item.Type != FtpObjectType.File) continue;
                string target = Path.Combine(localPath, item.Name);
                client.DownloadFile(target, item.FullName, FtpLocalExists.Overwrite, FtpVerify.None, progress =>
                {
                    if (aborted) throw new OperationCanceledException("The transfer was aborted.");
                    FileTransferProgress?.Invoke(this, new FileTransferProgressEventArgs
                    {
                        FileName = item.Name,
                        FileProgress = Math.Max(progress.Progress, 0) / 100,
                        CPS = (int)progress.TransferSpeed
                    });
                });
                result.Transfers.Add(target);
            }
            return result;
        }

        /// <summary>Stops a running transfer: the running GetFiles throws.</summary>
        public void Abort()
        {
            aborted = true;
        }

        public void Dispose()
        {
            client?.Dispose();
        }
    }
}
