// Stand-in for the ActiveX wrappers of the remote-control control (AxTerminal, AxFileManager),
// a Windows-only COM component that cannot be had here. Plain Controls with the members the
// console's rmwait and Rftp forms use. They talk plain text over TCP to the remote-desktop
// (1666) and file (1667) services the TELBELOR client agent opens: "AUTH?user?password",
// answered "OK?width?height" or "DENIED"; "KEY?keys"; "BYE". Events reach the UI thread.
using System;
using System.ComponentModel;
using System.IO;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using RcsClient;

namespace AxRcsClient
{
    public class _ITerminalEvents_OnErrorEvent
    {
        public string msg, stackTrace;
        public _ITerminalEvents_OnErrorEvent(string msg, string stackTrace) { this.msg = msg; this.stackTrace = stackTrace; }
    }

    public class _ITerminalEvents_OnConnectionEvent
    {
        public string eventType;
        public _ITerminalEvents_OnConnectionEvent(string eventType) { this.eventType = eventType; }
    }

    public class _IFileManagerEvents_OnErrorEvent
    {
        public string msg, stackTrace;
        public _IFileManagerEvents_OnErrorEvent(string msg, string stackTrace) { this.msg = msg; this.stackTrace = stackTrace; }
    }

    public class _IFileManagerEvents_OnConnectionEvent
    {
        public string eventType;
        public _IFileManagerEvents_OnConnectionEvent(string eventType) { this.eventType = eventType; }
    }

    public delegate void _ITerminalEvents_OnErrorEventHandler(object sender, _ITerminalEvents_OnErrorEvent e);
    public delegate void _ITerminalEvents_OnConnectionEventHandler(object sender, _ITerminalEvents_OnConnectionEvent e);
    public delegate void _IFileManagerEvents_OnErrorEventHandler(object sender, _IFileManagerEvents_OnErrorEvent e);
    public delegate void _IFileManagerEvents_OnConnectionEventHandler(object sender, _IFileManagerEvents_OnConnectionEvent e);

    /// <summary>One authenticated session with an agent's service; the part both controls share.</summary>
    public abstract class RemoteSession : Control, ISupportInitialize
    {
        private readonly SynchronizationContext ui;
        private TcpClient client;
        private StreamWriter writer;
        protected int DesktopWidth, DesktopHeight;

        protected RemoteSession() { ui = SynchronizationContext.Current ?? new SynchronizationContext(); }

        public AxHost.State OcxState { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        protected abstract TerminalOptions Settings { get; }
        protected abstract void Connected(string eventType);
        protected abstract void Failed(string msg, string stackTrace);
        protected virtual void Authenticated() { }

        protected void Raise(Action a) { ui.Post(_ => a(), null); }

        /// <summary>Connects on a worker thread; the outcome comes as events.</summary>
        public void Connect()
        {
            TerminalOptions o = Settings;
            new Thread(() =>
            {
                try
                {
                    client = new TcpClient(o.ServerHost, o.ServerPort);
                    writer = new StreamWriter(client.GetStream()) { AutoFlush = true, NewLine = "\n" };
                    writer.WriteLine("AUTH?" + o.ExUserName + "?" + o.ExPassword);
                    string[] reply = (new StreamReader(client.GetStream()).ReadLine() ?? "DENIED").Split('?');
                    if (reply[0] != "OK") throw new IOException("Authentication failed");
                    DesktopWidth = int.Parse(reply[1]);
                    DesktopHeight = int.Parse(reply[2]);
                    Raise(() => { Connected("connected"); Authenticated(); });
                }
                catch (Exception ex)
                {
                    Raise(() => Failed(ex.Message, ex.StackTrace));
                }
            }) { IsBackground = true }.Start();
        }

        protected void Send(string line)
        {
            try { writer?.WriteLine(line); }
            catch (Exception ex) { Raise(() => Failed(ex.Message, ex.StackTrace)); }
        }

        public void Disconnect()
        {
            if (client == null) return;
            Send("BYE");
            client.Close();
            client = null;
            writer = null;
            Raise(() => Connected("disconnected"));
        }
    }

    public class AxTerminal : RemoteSession
    {
        public TerminalOptions Options { get; set; } = new TerminalOptions();
        public event _ITerminalEvents_OnErrorEventHandler OnError;
        public event _ITerminalEvents_OnConnectionEventHandler OnConnection;
        public event EventHandler OnAuthCompleted;

        protected override TerminalOptions Settings => Options;
        protected override void Connected(string eventType) { OnConnection?.Invoke(this, new _ITerminalEvents_OnConnectionEvent(eventType)); }
        protected override void Failed(string msg, string stackTrace) { OnError?.Invoke(this, new _ITerminalEvents_OnErrorEvent(msg, stackTrace)); }
        protected override void Authenticated() { OnAuthCompleted?.Invoke(this, EventArgs.Empty); }

        /// <summary>The far side's desktop size, known once authenticated.</summary>
        public void GetDesktopSize(ref int x, ref int y) { x = DesktopWidth; y = DesktopHeight; }

        public void SendKeys(KeyMask a, KeyMask b, KeyMask c) { Send("KEY?" + a + "+" + b + "+" + c); }
    }

    public class AxFileManager : RemoteSession
    {
        public FileManagerOptions Options { get; set; } = new FileManagerOptions();
        public event _IFileManagerEvents_OnErrorEventHandler OnError;
        public event _IFileManagerEvents_OnConnectionEventHandler OnConnection;

        protected override TerminalOptions Settings => Options;
        protected override void Connected(string eventType) { OnConnection?.Invoke(this, new _IFileManagerEvents_OnConnectionEvent(eventType)); }
        protected override void Failed(string msg, string stackTrace) { OnError?.Invoke(this, new _IFileManagerEvents_OnErrorEvent(msg, stackTrace)); }
    }
}
