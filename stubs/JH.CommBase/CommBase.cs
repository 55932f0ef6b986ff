// Stand-in for the serial line library JH.CommBase: only what WRDCntl and TriPLC use.
// The port is opened as a plain file on its device path (e.g. a socat pseudo-terminal), since
// Mono's SerialPort cannot open a pty; baud rate and handshake are kept but not applied.
using System;
using System.IO;
using System.Runtime.InteropServices;
using System.Threading;

namespace JH.CommBase
{
    /// <summary>Thrown by Open when the port cannot be opened.</summary>
    public class CommPortException : IOException
    {
        public CommPortException(string message, Exception inner) : base(message, inner) { }
    }

    public abstract class CommBase : IDisposable
    {
        public enum Handshake { none, XonXoff, CtsRts, DsrDtr }

        public class CommBaseSettings
        {
            public string port = "COM1:";
            public int baudRate = 2400;
            public Handshake handshake = Handshake.none;

            public void SetStandard(string Port, int Baud, Handshake Hs)
            {
                port = Port;
                baudRate = Baud;
                handshake = Hs;
            }
        }

        private FileStream reader, writer;
        private Thread rxThread;
        private volatile bool online;

        protected virtual CommBaseSettings CommSettings() { return new CommBaseSettings(); }

        /// <summary>Called once per received byte, on the reader thread.</summary>
        protected virtual void OnRxChar(byte ch) { }

        public bool Open()
        {
            Close();
            string port = CommSettings().port;
            try
            {
                reader = new FileStream(port, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1);
                writer = new FileStream(port, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1);
            }
            catch (Exception ex)
            {
                Close();
                throw new CommPortException("Port " + port + " cannot be opened: " + ex.Message, ex);
            }
            // Bytes an earlier user of the line left unread are dropped, as opening a port purges them.
            var buf = new byte[256];
            while (Ready(0) && reader.Read(buf, 0, buf.Length) > 0) { }
            online = true;
            rxThread = new Thread(ReceiveThread) { IsBackground = true, Name = "CommBase Rx " + port };
            rxThread.Start();
            return true;
        }

        public void Close()
        {
            online = false;
            if (rxThread != null && rxThread != Thread.CurrentThread) rxThread.Join();
            rxThread = null;
            if (reader != null) reader.Dispose();
            if (writer != null) writer.Dispose();
            reader = writer = null;
        }

        public void Dispose() { Close(); }

        protected void Send(byte[] toSend)
        {
            FileStream w = writer;
            if (w == null) throw new CommPortException("Port not open", null);
            lock (w)
            {
                w.Write(toSend, 0, toSend.Length);
                w.Flush();
            }
        }

        [StructLayout(LayoutKind.Sequential)]
        private struct PollFd { public int fd; public short events, revents; }

        [DllImport("libc", SetLastError = true)]
        private static extern int poll([In, Out] PollFd[] fds, UIntPtr nfds, int timeout);

        private bool Ready(int timeout)
        {
            var fds = new[] { new PollFd { fd = reader.SafeFileHandle.DangerousGetHandle().ToInt32(), events = 1 } };
            return poll(fds, (UIntPtr)1, timeout) > 0;
        }

        // Waits for input in short slices, so that Close stops the thread without it ever taking
        // bytes meant for the port's next owner.
        private void ReceiveThread()
        {
            var buf = new byte[256];
            try
            {
                while (online)
                {
                    if (!Ready(100) || !online) continue;
                    int n = reader.Read(buf, 0, buf.Length);
                    if (n <= 0) break;
                    for (int i = 0; i < n; i++) OnRxChar(buf[i]);
                }
            }
            catch (IOException) { }
            catch (ObjectDisposedException) { }
        }
    }
}
