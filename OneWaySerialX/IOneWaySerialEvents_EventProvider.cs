/*
 * Gives managed code access to one COM connection point on a container object. The constructor
 * stores the container, Init looks up the connection point by interface ID and creates the sink
 * helper list, and Dispose cleans up and cancels finalization.
 */
using System.Runtime.InteropServices;

namespace OneWaySerialX
{
internal sealed partial class IOneWaySerialEvents_EventProvider:IOneWaySerialEvents_Event,System.IDisposable
{
private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
private System.Collections.ArrayList m_aEventSinkHelpers;
private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

private void Init ()
{
System.Guid riid = new System.Guid(new byte[] { 0x57, 0xE2, 0xE8, 0x6F, 0x1B, 0xD3, 0x82, 0x45, 0xA7, 0xB4, 0x37, 0x38, 0xC4, 0x86, 0x86, 0x9F });
m_ConnectionPointContainer.FindConnectionPoint(ref riid, out System.Runtime.InteropServices.ComTypes.IConnectionPoint ppCP);
m_ConnectionPoint = ppCP;
m_aEventSinkHelpers = new System.Collections.ArrayList();
}

public IOneWaySerialEvents_EventProvider (object container)
{
// The cast throws InvalidCastException if the container is not a connection point container.
m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
}

public void Dispose()
{
Finalize();
// Stops the garbage collector from running finalization again after Dispose has already cleaned
// up.
System.GC.SuppressFinalize(this);
}
}
}
