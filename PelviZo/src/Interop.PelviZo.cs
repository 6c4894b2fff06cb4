/*
 * Connects COM connection-point events for the fiscal printer interface. The provider keeps the
 * object's connection-point container, and Init looks up one connection point and starts an empty
 * list for sink helpers, each carrying an integer cookie. The constructor only stores the
 * container, so both fields stay null until Init runs.
 */
namespace PelviZo
{
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __PrinterFiscal_SinkHelper : PelviZo.__PrinterFiscal
    {
        public int m_dwCookie;

        internal __PrinterFiscal_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    internal sealed partial class __PrinterFiscal_EventProvider : PelviZo.__PrinterFiscal_Event, System.IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        private System.Collections.ArrayList m_aEventSinkHelpers;

        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = default;
            // The connection point is chosen by this fixed interface GUID, passed by reference to
            // FindConnectionPoint.
            System.Guid tmp = new System.Guid(new byte[] { 0x68, 0x11, 0xD3, 0x4A, 0xFA, 0xE0, 0xE3, 0x42, 0x99, 0xFF, 0x2E, 0x6B, 0xDF, 0x8B, 0x9A, 0x0C });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public __PrinterFiscal_EventProvider(object container)
        {
            // The cast throws InvalidCastException when the object does not implement
            // IConnectionPointContainer.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // Runs the Finalize cleanup directly, then suppresses finalization so the garbage
            // collector does not repeat it.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
