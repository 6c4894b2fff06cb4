// The rest of the fiscal printer's interop assembly that the program names: the dispatch and
// event interfaces, the coclass interface and the event provider's missing members. There is no
// COM under Mono, so nothing here is ever connected to a real control.
namespace PelviZo
{
    [System.Runtime.InteropServices.Guid("4AD31168-E0FA-42E3-99FF-2E6BDF8B9A0C")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface __PrinterFiscal
    {
    }

    [System.Runtime.InteropServices.ComEventInterface(typeof(__PrinterFiscal), typeof(__PrinterFiscal_EventProvider))]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface __PrinterFiscal_Event
    {
    }

    public interface _PrinterFiscal
    {
    }

    [System.Runtime.InteropServices.CoClass(typeof(PrinterFiscalClass))]
    public interface PrinterFiscal : _PrinterFiscal, __PrinterFiscal_Event
    {
    }

    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class PrinterFiscalClass : PrinterFiscal
    {
    }

    internal sealed partial class __PrinterFiscal_EventProvider
    {
        public new void Finalize()
        {
            if (m_ConnectionPoint == null) return;
            foreach (__PrinterFiscal_SinkHelper sink in m_aEventSinkHelpers)
                m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
            m_ConnectionPoint = null;
            m_aEventSinkHelpers = null;
        }
    }
}
