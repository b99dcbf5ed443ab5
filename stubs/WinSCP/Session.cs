// Stand-in for the WinSCP .NET library (WinSCPnet.dll, not served): the members that
// 001_CaltaVik/src/FtpClient.vb calls. SFTP sessions are handed on to the NuGet package SSH.NET;
// the server's host key must match SessionOptions.SshHostKeyFingerprint.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Renci.SshNet;
using Renci.SshNet.Common;

namespace WinSCP
{
    public enum Protocol { Sftp }

    public enum TransferMode { Binary, Ascii, Automatic }

    public sealed class SessionOptions
    {
        public Protocol Protocol { get; set; }
        public string HostName { get; set; }
        /// <summary>0 takes the protocol's default port (22 for SFTP).</summary>
        public int PortNumber { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        /// <summary>"algorithm bits fingerprint" (SHA-256 base64 or MD5 hex pairs); several may be given, separated by ';'.</summary>
        public string SshHostKeyFingerprint { get; set; }
    }

    public sealed class TransferOptions
    {
        public TransferMode TransferMode { get; set; }
    }

    public sealed class TransferOperationResult
    {
        private readonly List<Exception> _failures = new List<Exception>();

        internal void AddFailure(Exception ex) { _failures.Add(ex); }

        public bool IsSuccess { get { return _failures.Count == 0; } }

        /// <summary>Throws the first failure of the operation, if any.</summary>
        public void Check()
        {
            if (_failures.Count > 0)
                throw new InvalidOperationException(_failures[0].Message, _failures[0]);
        }
    }

    public sealed class Session : IDisposable
    {
        private SftpClient _client;

        public void Open(SessionOptions sessionOptions)
        {
            if (sessionOptions == null) throw new ArgumentNullException("sessionOptions");
            if (_client != null) throw new InvalidOperationException("Session is already opened");
            if (string.IsNullOrEmpty(sessionOptions.HostName)) throw new ArgumentException("SessionOptions.HostName is not set.");
            if (string.IsNullOrEmpty(sessionOptions.SshHostKeyFingerprint))
                throw new ArgumentException("SessionOptions.SshHostKeyFingerprint is not set.");

            int port = sessionOptions.PortNumber == 0 ? 22 : sessionOptions.PortNumber;
            var client = new SftpClient(sessionOptions.HostName, port, sessionOptions.UserName ?? "", sessionOptions.Password ?? "");
            string expected = sessionOptions.SshHostKeyFingerprint;
            client.HostKeyReceived += (s, e) => e.CanTrust = FingerprintMatches(expected, e);
            try
            {
                client.Connect();
            }
            catch (SshConnectionException ex)
            {
                client.Dispose();
                throw new InvalidOperationException("Host key wasn't verified or the connection failed: " + ex.Message, ex);
            }
            catch
            {
                client.Dispose();
                throw;
            }
            _client = client;
        }

        /// <summary>
        /// Uploads the local file(s) (a path, or a mask in its file name) into remotePath; a
        /// remotePath ending in '/' is a folder and keeps the local names. Failures are collected
        /// in the result; remove deletes each local file after its upload.
        /// </summary>
        public TransferOperationResult PutFiles(string localPath, string remotePath, bool remove, TransferOptions options)
        {
            if (_client == null) throw new InvalidOperationException("Session is not opened");
            var result = new TransferOperationResult();
            string dir = Path.GetDirectoryName(localPath);
            if (string.IsNullOrEmpty(dir)) dir = ".";
            string mask = Path.GetFileName(localPath);
            string[] files;
            if (mask.IndexOfAny(new[] { '*', '?' }) >= 0)
                files = Directory.Exists(dir) ? Directory.GetFiles(dir, mask) : new string[0];
            else
                files = new[] { localPath };
            if (files.Length == 0)
                result.AddFailure(new FileNotFoundException("File or folder '" + localPath + "' does not exist.", localPath));

            foreach (string file in files)
            {
                string target = remotePath.EndsWith("/") ? remotePath + Path.GetFileName(file) : remotePath;
                try
                {
                    using (var stream = File.OpenRead(file))
                        _client.UploadFile(stream, target, true);
                    if (remove) File.Delete(file);
                }
                catch (Exception ex)
                {
                    result.AddFailure(ex);
                }
            }
            return result;
        }

        public void Dispose()
        {
            if (_client != null)
            {
                if (_client.IsConnected) _client.Disconnect();
                _client.Dispose();
                _client = null;
            }
        }

        private static bool FingerprintMatches(string expected, HostKeyEventArgs e)
        {
            foreach (string one in expected.Split(';').Select(x => x.Trim()).Where(x => x.Length > 0))
            {
                string[] parts = one.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                // A leading algorithm name (e.g. ssh-ed25519) must name the key the server offers.
                if (parts.Length > 1 && !string.Equals(parts[0], e.HostKeyName, StringComparison.Ordinal))
                    continue;
                string fp = parts[parts.Length - 1];
                if (fp.StartsWith("SHA256:", StringComparison.OrdinalIgnoreCase)) fp = fp.Substring(7);
                else if (fp.StartsWith("MD5:", StringComparison.OrdinalIgnoreCase)) fp = fp.Substring(4);

                if (fp.Length == 47 && fp.Count(c => c == ':') == 15)
                {
                    if (string.Equals(fp, e.FingerPrintMD5, StringComparison.OrdinalIgnoreCase)) return true;
                }
                else if (string.Equals(fp.TrimEnd('='), e.FingerPrintSHA256.TrimEnd('='), StringComparison.Ordinal))
                {
                    return true;
                }
            }
            return false;
        }
    }
}
