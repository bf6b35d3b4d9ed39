using System.Runtime.InteropServices;

namespace OneWaySerialX
{
internal sealed partial class IOneWaySerialEvents_EventProvider
{
// IOneWaySerialEvents has no members, so there is no add/remove pair and nothing calls Init;
// the connection point stays null and Finalize has nothing to release.
public void Finalize()
{
System.Threading.Monitor.Enter(this);
try
{
if (m_ConnectionPoint == null)
{
return;
}
int count = m_aEventSinkHelpers.Count;
for (int i = 0; i < count; i++)
{
IOneWaySerialEvents_SinkHelper sinkHelper = (IOneWaySerialEvents_SinkHelper)m_aEventSinkHelpers[i];
m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
}
Marshal.ReleaseComObject(m_ConnectionPoint);
}
catch (System.Exception)
{
}
finally
{
System.Threading.Monitor.Exit(this);
}
}
}
}
