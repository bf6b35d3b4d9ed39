/*
 * Declares COM interop types through which managed code drives an unmanaged licensed control.
 * IOneWaySerial lists the control's seven methods. OneWaySerial joins it with the event form and
 * binds it to OneWaySerialClass, so `new OneWaySerial()` creates the native object. No method here
 * has a managed body: the runtime's COM bridge forwards each call, matching methods to the control
 * by DispId or vtable order.
 */
namespace OneWaySerialX
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dual interface, so calls may go through the vtable as well as IDispatch; the order of the
    /// methods below fixes their vtable slots and must match the native layout.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("43069875-41D8-4F25-B191-FA8CECD7C569")]
    public interface IOneWaySerial
    {
        /// <summary>
        /// DispIds are not contiguous (209, then 213 to 217, then 219): each must equal the number
        /// the control assigns, not a running position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(209)]
        int GenerateSerial();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(213)]
        int DrawTextBiDiModeFlagsReadingOnly();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(214)]
        void InitiateAction();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(215)]
        bool IsRightToLeft();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(216)]
        bool UseRightToLeftReading();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(217)]
        bool UseRightToLeftScrollBar();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(219)]
        void SetSubComponent([In] bool IsSubComponent);
    }

    /// <summary>
    /// Shares the Guid of IOneWaySerial, so a cast to either reaches the same native interface.
    /// </summary>
    [ComImport, Guid("43069875-41D8-4F25-B191-FA8CECD7C569"), CoClass(typeof(OneWaySerialClass))]
    public interface OneWaySerial : IOneWaySerial, IOneWaySerialEvents_Event
    {
    }

    /// <summary>
    /// The control raises no events, so the interface and its event form have no members.
    /// </summary>
    [ComImport, Guid("6FE8E257-D31B-4582-A7B4-3738C486869F"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IOneWaySerialEvents
    {
    }

    /// <summary>
    /// Links the event form to IOneWaySerialEvents; with no members there is nothing to subscribe
    /// to.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden), ComEventInterface(typeof(IOneWaySerialEvents), typeof(IOneWaySerialEvents_EventProvider))]
    public interface IOneWaySerialEvents_Event
    {
    }

    /// <summary>
    /// Explicit values fix each member's integer, so reordering members leaves them unchanged.
    /// </summary>
    [Guid("7A933DFE-7FA3-4840-9FFC-2F720D6C5D21")]
    public enum TxSerialAction
    {
        saNewTrial = 0,
        saRegister = 1,
        saRegTimeLimited = 2,
        saRegAndCancelSerial = 3,
        saCustomAction1 = 4,
        saCustomAction2 = 5,
        saCustomAction3 = 6,
        saCustomAction4 = 7
    }

    /// <summary>
    /// ComImport class: COM creates instances from this Guid. ClassInterfaceType.None exposes only
    /// the listed interfaces, and FLicensed marks that creation may require a license.
    /// </summary>
    [ComImport, Guid("88DA27E7-F2F8-4B2A-999A-494D973B1451"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces("OneWaySerialX.IOneWaySerialEvents\0\0")]
    public class OneWaySerialClass : IOneWaySerial, OneWaySerial, IOneWaySerialEvents_Event
    {
        /// <summary>
        /// Declared extern with InternalCall: the runtime routes each call to the native object,
        /// using the same DispIds as IOneWaySerial.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(209)]
        public virtual extern int GenerateSerial();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(213)]
        public virtual extern int DrawTextBiDiModeFlagsReadingOnly();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(214)]
        public virtual extern void InitiateAction();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(215)]
        public virtual extern bool IsRightToLeft();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(216)]
        public virtual extern bool UseRightToLeftReading();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(217)]
        public virtual extern bool UseRightToLeftScrollBar();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(219)]
        public virtual extern void SetSubComponent([In] bool IsSubComponent);
    }

    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class IOneWaySerialEvents_SinkHelper : IOneWaySerialEvents
    {
        public int m_dwCookie;
        /// <summary>
        /// The internal constructor limits creation of helpers to this assembly.
        /// </summary>
        internal IOneWaySerialEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }
}
