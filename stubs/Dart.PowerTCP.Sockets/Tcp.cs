// Stand-in for the commercial Dart.PowerTCP.Sockets TCP component, which no package registry serves.
// Written only from frmMain's calls; the real work is done over System.Net.Sockets.
using System;
using System.ComponentModel;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Dart.PowerTCP.Sockets
{
    /// <summary>
    /// Runs a TCP client over System.Net.Sockets. Connect tries each address the host resolves to
    /// and keeps the first socket that connects. Send and Stream read and write through that
    /// socket. BeginReceive raises EndReceive with either the received bytes as text or the
    /// failure. Each connect bumps a counter that tags every receive, so results from a connection
    /// that has been replaced are dropped. The callback is posted to the caller's
    /// SynchronizationContext when there is one.
    /// </summary>
    public delegate void SegmentEventHandler(object sender, SegmentEventArgs e);

    public class Segment
    {
        private readonly string text;
        internal Segment(byte[] buffer, int count) { text = Tcp.Latin1.GetString(buffer, 0, count); }
        public override string ToString() { return text; }
    }

    public class SegmentEventArgs : EventArgs
    {
        internal SegmentEventArgs(Segment segment, Exception exception) { Segment = segment; Exception = exception; }
        public Segment Segment { get; private set; }
        public Exception Exception { get; private set; }
    }

    public class Tcp : Component
    {
        internal static readonly Encoding Latin1 = Encoding.GetEncoding(28591);
        private readonly object gate = new object();
        private readonly Stream stream;
        private Socket socket;
        private int generation;
        private int receiveBufferSize = 8192;

        public Tcp() { stream = new TcpStream(this); }
        public Tcp(IContainer container) : this() { if (container != null) container.Add(this); }

        public event SegmentEventHandler EndReceive;

        // Never null; CanRead is false while there is no open connection.
        public Stream Stream { get { return stream; } }

        public int ReceiveBufferSize
        {
            get { return receiveBufferSize; }
            set { receiveBufferSize = value; Socket s = Current; if (s != null) s.ReceiveBufferSize = value; }
        }

        private Socket Current { get { lock (gate) return socket; } }

        private Socket Require()
        {
            Socket s = Current;
            if (s == null) throw new InvalidOperationException("Not connected.");
            return s;
        }

        public void Connect(string host, int port)
        {
            Close();
            Exception last = null;
            foreach (IPAddress address in Dns.GetHostAddresses(host))
            {
                var s = new Socket(address.AddressFamily, SocketType.Stream, ProtocolType.Tcp);
                try { s.ReceiveBufferSize = receiveBufferSize; s.Connect(address, port); }
                catch (SocketException ex) { s.Close(); last = ex; continue; }
                lock (gate) { socket = s; generation++; }
                return;
            }
            throw last ?? new SocketException((int)SocketError.HostNotFound);
        }

        public void Close() { Drop(Current); }
        private void Drop(Socket s)
        {
            lock (gate) { if (s == null || s != socket) return; socket = null; }
            s.Close();
        }

        public void Send(string text) { Require().Send(Latin1.GetBytes(text)); }

        public void BeginReceive(byte[] buffer)
        {
            Socket s = Require();
            int started;
            lock (gate) started = generation;
            SynchronizationContext context = SynchronizationContext.Current;
            s.BeginReceive(buffer, 0, buffer.Length, SocketFlags.None, ar =>
            {
                SegmentEventArgs args;
                try
                {
                    int count = s.EndReceive(ar);
                    if (count > 0) args = new SegmentEventArgs(new Segment(buffer, count), null);
                    else { Drop(s); args = new SegmentEventArgs(null, new SocketException((int)SocketError.ConnectionReset)); }
                }
                catch (Exception ex) { Drop(s); args = new SegmentEventArgs(null, ex); }
                if (context != null) context.Post(_ => Raise(started, args), null);
                else Raise(started, args);
            }, null);
        }

        // A result from a connection that has since been replaced is dropped, so that the
        // handler cannot re-arm a second receive on the new connection.
        private void Raise(int started, SegmentEventArgs args)
        {
            lock (gate) if (started != generation) return;
            SegmentEventHandler handler = EndReceive;
            if (handler != null) handler(this, args);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        private sealed class TcpStream : Stream
        {
            private readonly Tcp owner;
            public TcpStream(Tcp owner) { this.owner = owner; }
            public override bool CanRead { get { return owner.Current != null; } }
            public override bool CanWrite { get { return owner.Current != null; } }
            public override bool CanSeek { get { return false; } }
            public override long Length { get { throw new NotSupportedException(); } }
            public override long Position { get { throw new NotSupportedException(); } set { throw new NotSupportedException(); } }
            public override void Flush() { }
            public override int Read(byte[] buffer, int offset, int count) { return owner.Require().Receive(buffer, offset, count, SocketFlags.None); }
            public override void Write(byte[] buffer, int offset, int count) { owner.Require().Send(buffer, offset, count, SocketFlags.None); }
            public override long Seek(long offset, SeekOrigin origin) { throw new NotSupportedException(); }
            public override void SetLength(long value) { throw new NotSupportedException(); }
        }
    }
}
