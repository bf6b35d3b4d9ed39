/*
 * Defines an event-sink class that implements OneWaySerialX.IOneWaySerialEvents and keeps the
 * AxOneWaySerial it was built with.
 */
namespace AxOneWaySerialX
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// No class interface is generated, so COM clients reach this class only through the interfaces
    /// it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxOneWaySerialEventMulticaster : OneWaySerialX.IOneWaySerialEvents
    {
        
        /// <summary>
        /// Assigned only in the constructor.
        /// </summary>
        private AxOneWaySerial parent;
        
        public AxOneWaySerialEventMulticaster(AxOneWaySerial parent)
        {
            this.parent = parent;
        }
    }
}
