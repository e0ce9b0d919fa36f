using System;
using System.Runtime.InteropServices;

// The rest of the remote-control type library's interop: the event interfaces, delegates and
// sink helpers the connection-point providers name, the option classes and the key mask.
namespace RcsClient
{
    public interface _ITerminalOptionsEvents_Event { }
    public interface _IFileManagerOptionsEvents_Event { }
    public interface _IFileManagerEvents_Event { }
    public interface _ITerminalEvents_Event { }

    public delegate void _IFileManagerEvents_OnConnectionEventHandler(string eventType);
    public delegate void _IFileManagerEvents_OnErrorEventHandler(string msg, string stackTrace);
    public delegate void _ITerminalEvents_OnAuthCompletedEventHandler();
    public delegate void _ITerminalEvents_OnConnectionEventHandler(string eventType);
    public delegate void _ITerminalEvents_OnErrorEventHandler(string msg, string stackTrace);

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IFileManagerEvents_SinkHelper
    {
        public int m_dwCookie;
        public _IFileManagerEvents_OnConnectionEventHandler m_OnConnectionDelegate;
        public _IFileManagerEvents_OnErrorEventHandler m_OnErrorDelegate;
        public void OnConnection(string eventType) { m_OnConnectionDelegate?.Invoke(eventType); }
        public void OnError(string msg, string stackTrace) { m_OnErrorDelegate?.Invoke(msg, stackTrace); }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ITerminalEvents_SinkHelper
    {
        public int m_dwCookie;
        public _ITerminalEvents_OnAuthCompletedEventHandler m_OnAuthCompletedDelegate;
        public _ITerminalEvents_OnConnectionEventHandler m_OnConnectionDelegate;
        public _ITerminalEvents_OnErrorEventHandler m_OnErrorDelegate;
        public void OnAuthCompleted() { m_OnAuthCompletedDelegate?.Invoke(); }
        public void OnConnection(string eventType) { m_OnConnectionDelegate?.Invoke(eventType); }
        public void OnError(string msg, string stackTrace) { m_OnErrorDelegate?.Invoke(msg, stackTrace); }
    }

    // Cleanup for Dispose and the finalizer: every advised sink is unadvised and the connection
    // point released.
    internal sealed partial class _ITerminalOptionsEvents_EventProvider
    {
        ~_ITerminalOptionsEvents_EventProvider() { Cleanup(); }
        private void Cleanup() { EventSinks.Release(ref m_ConnectionPoint, ref m_aEventSinkHelpers); }
    }

    internal sealed partial class _IFileManagerOptionsEvents_EventProvider
    {
        ~_IFileManagerOptionsEvents_EventProvider() { Cleanup(); }
        private void Cleanup() { EventSinks.Release(ref m_ConnectionPoint, ref m_aEventSinkHelpers); }
    }

    internal sealed partial class _IFileManagerEvents_EventProvider
    {
        ~_IFileManagerEvents_EventProvider() { Cleanup(); }
        private void Cleanup() { EventSinks.Release(ref m_ConnectionPoint, ref m_aEventSinkHelpers); }
    }

    internal sealed partial class _ITerminalEvents_EventProvider
    {
        ~_ITerminalEvents_EventProvider() { Cleanup(); }
        private void Cleanup() { EventSinks.Release(ref m_ConnectionPoint, ref m_aEventSinkHelpers); }
    }

    internal static class EventSinks
    {
        public static void Release(ref UCOMIConnectionPoint point, ref System.Collections.ArrayList sinks)
        {
            try
            {
                if (point == null) return;
                foreach (object sink in sinks)
                    point.Unadvise((int)sink.GetType().GetField("m_dwCookie").GetValue(sink));
                Marshal.ReleaseComObject(point);
            }
            catch (Exception) { }
            point = null;
            sinks = null;
        }
    }

    public class TerminalOptions
    {
        public bool ShowAddressDialog { get; set; }
        public bool ShowErrors { get; set; }
        public string ServerHost { get; set; }
        public string ExUserName { get; set; }
        public string ExPassword { get; set; }
        public string VNCPassword { get; set; }
        public int ServerPort { get; set; }
    }

    public class FileManagerOptions : TerminalOptions { }

    public enum KeyMask { VK_CONTROL = 0x11, VK_MENU = 0x12, VK_DELETE = 0x2E }
}
