/*
 * Hosts a COM ActiveX control as a Windows Forms control. AxOneWay derives from AxHost, which
 * creates the COM object from the class id given to its constructor. AxHost then calls
 * AttachInterfaces, which casts the object to OneWayX.IOneWay and stores it in ocx, and
 * CreateSink, which connects an event sink. Most properties and methods after that forward
 * straight to ocx and throw AxHost.InvalidActiveXStateException while ocx is null. Enabled instead
 * falls back to the base Control state. AxOneWayEventMulticaster is the object handed to COM to
 * receive IOneWayEvents calls, and it keeps a reference to its host.
 */
namespace AxOneWayX
{
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System;
    
    
    /// <summary>
    /// The class id in this attribute and the string passed to the base constructor are identical;
    /// AxHost creates the COM object from the constructor's string.
    /// </summary>
    [DesignTimeVisibleAttribute(true)]
    [AxHost.ClsidAttribute("{2bf78c6c-fb88-4f6c-87ab-c6e7f4ce6575}")]
    public class AxOneWay : AxHost
    {
        /// <summary>
        /// Typed interface to the hosted COM object, set in AttachInterfaces. It is null until
        /// then, and stays null if the cast there fails. That null state is what every guard in
        /// this class tests.
        /// </summary>
        private OneWayX.IOneWay ocx;
        
        /// <summary>
        /// The sink handed to COM in CreateSink, held in this field so it lives as long as the
        /// host.
        /// </summary>
        private AxOneWayEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection between the COM object's IOneWayEvents connection point and the sink. It is
        /// made in CreateSink and cut in DetachSink through Disconnect.
        /// </summary>
        private ConnectionPointCookie cookie;
        
        /// <summary>
        /// Only hands the class id to AxHost; the COM object is not created in this constructor, so
        /// ocx is still null when it returns.
        /// </summary>
        public AxOneWay() : 
                base("2bf78c6c-fb88-4f6c-87ab-c6e7f4ce6575")
        {
        }
        
        /// <summary>
        /// DispIdAttribute maps the property to the COM dispatch id. Hidden keeps the designer from
        /// writing the value into generated code, since reading it needs a live ocx.
        /// </summary>
        [DispIdAttribute(201)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual OneWayX.TxAppStatus AppStatus
        {
            get
            {
                // A read before the COM object is attached is reported through AxHost's own
                // exception, which names the property and marks the access as a get.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppStatus", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AppStatus;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(202)]
        public virtual int AppDaysLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppDaysLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AppDaysLeft;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(203)]
        public virtual string HardWareID
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HardWareID", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HardWareID;
            }
        }
        
        /// <summary>
        /// Only a getter is wrapped, so callers cannot set this value through the host.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(204)]
        public virtual bool sSerialValid
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sSerialValid", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sSerialValid;
            }
        }
        
        [DispIdAttribute(205)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual OneWayX.TxSerialAction sSerialAction
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sSerialAction", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sSerialAction;
            }
        }
        
        /// <summary>
        /// Day, month and year are three separate ints read in three separate COM calls; nothing in
        /// this class combines them into a date.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(206)]
        public virtual int sExpireDay
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sExpireDay", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sExpireDay;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(207)]
        public virtual int sExpireMonth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sExpireMonth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sExpireMonth;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(208)]
        public virtual int sExpireYear
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sExpireYear", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sExpireYear;
            }
        }
        
        [DispIdAttribute(209)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int sCustomInfo
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sCustomInfo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sCustomInfo;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(210)]
        public virtual int sMaxComputers
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("sMaxComputers", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.sMaxComputers;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this from the property grid. Unlike the properties above, it has
        /// a setter, and the setter forwards to ocx.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(217)]
        [Browsable(false)]
        public virtual bool DoubleBuffered
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DoubleBuffered", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DoubleBuffered;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DoubleBuffered", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DoubleBuffered = value;
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(218)]
        public virtual bool AlignDisabled
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AlignDisabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AlignDisabled;
            }
        }
        
        [DispIdAttribute(219)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int VisibleDockClientCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VisibleDockClientCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VisibleDockClientCount;
            }
        }
        
        /// <summary>
        /// -514 is the standard COM dispatch id for the stock Enabled property, so this overrides
        /// Control.Enabled rather than adding a new member.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispIdAttribute(-514)]
        public override bool Enabled
        {
            get
            {
                // Asks the COM object only when it exists and AxHost reports its properties valid.
                // Otherwise it returns the base Control value, so this getter does not throw.
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set
            {
                // Sets the base state first, so the Windows Forms side changes even when ocx is
                // null. The value is then passed to COM only if the object is attached.
                base.Enabled = value;
                if ((this.ocx != null))
                {
                    this.ocx.Enabled = value;
                }
            }
        }
        
        /// <summary>
        /// Named CtlVisible because Control already has Visible. It reads and writes the COM
        /// object's own Visible, which is separate from the host window's visibility.
        /// </summary>
        [DispIdAttribute(225)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlVisible
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }
        
        /// <summary>
        /// Arguments are passed to COM unchanged, and the bool result is returned as the COM method
        /// gives it.
        /// </summary>
        public virtual bool CheckSerial(string appID, string serial)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CheckSerial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.CheckSerial(appID, serial);
            return returnValue;
        }
        
        /// <summary>
        /// The parameter sMaxComputers shares its name with the property above but is a separate
        /// argument passed straight to COM. The int result is whatever the COM method returns.
        /// </summary>
        public virtual int OnlineReg(string uRL, string serial, string miscInfo, int sMaxComputers)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OnlineReg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = this.ocx.OnlineReg(uRL, serial, miscInfo, sMaxComputers);
            return returnValue;
        }
        
        public virtual bool GetData(string appID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.GetData(appID);
            return returnValue;
        }
        
        /// <summary>
        /// Passes the new status and day count to COM as given; this wrapper does no range check on
        /// newAppDaysLeft.
        /// </summary>
        public virtual bool SetData(string appID, OneWayX.TxAppStatus newAppStatus, int newAppDaysLeft)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.SetData(appID, newAppStatus, newAppDaysLeft);
            return returnValue;
        }
        
        public virtual bool ApplySerial(string appID, string serial)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ApplySerial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.ApplySerial(appID, serial);
            return returnValue;
        }
        
        /// <summary>
        /// Same forwarding pattern as OnlineReg: the four strings go to COM unchanged, and its int
        /// result is returned.
        /// </summary>
        public virtual int OnlineApplySerial(string appID, string serial, string uRL, string miscInfo)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OnlineApplySerial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = this.ocx.OnlineApplySerial(appID, serial, uRL, miscInfo);
            return returnValue;
        }
        
        /// <summary>
        /// This method and the ones after it forward with no change to arguments or results. Each
        /// is guarded against a null ocx like the members above.
        /// </summary>
        public virtual int DrawTextBiDiModeFlagsReadingOnly()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DrawTextBiDiModeFlagsReadingOnly", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = this.ocx.DrawTextBiDiModeFlagsReadingOnly();
            return returnValue;
        }
        
        public virtual void InitiateAction()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InitiateAction", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // No result comes back, so a call reaches the COM object only when ocx is attached;
            // otherwise the guard above throws first.
            this.ocx.InitiateAction();
        }
        
        public virtual bool IsRightToLeft()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("IsRightToLeft", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.IsRightToLeft();
            return returnValue;
        }
        
        public virtual bool UseRightToLeftReading()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("UseRightToLeftReading", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.UseRightToLeftReading();
            return returnValue;
        }
        
        public virtual bool UseRightToLeftScrollBar()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("UseRightToLeftScrollBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.UseRightToLeftScrollBar();
            return returnValue;
        }
        
        public virtual void SetSubComponent(bool isSubComponent)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetSubComponent", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSubComponent(isSubComponent);
        }
        
        /// <summary>
        /// Where there is no COM (Mono), no ActiveX window is made: the host stays without a
        /// handle, ocx stays null, and every member throws InvalidActiveXStateException.
        /// </summary>
        protected override void CreateHandle()
        {
            // Type.GetType("Mono.Runtime") finds a type only when running on Mono, so null here
            // means a runtime where AxHost can create the ActiveX window.
            if ((Type.GetType("Mono.Runtime") == null))
            {
                base.CreateHandle();
            }
        }
        
        /// <summary>
        /// Windows Forms offers the characters typed on a form to each of its controls as
        /// mnemonics. Where there is no COM (Mono), no control takes one (AxHost's would throw).
        /// </summary>
        protected override bool ProcessMnemonic(char charCode)
        {
            if ((Type.GetType("Mono.Runtime") == null))
            {
                // On that runtime the base AxHost handling decides whether the character is taken.
                return base.ProcessMnemonic(charCode);
            }
            return false;
        }
        
        /// <summary>
        /// AxHost calls this after the COM object exists. The multicaster is built first because
        /// ConnectionPointCookie subscribes it to the IOneWayEvents connection point of ocx. Any
        /// failure is swallowed, which leaves cookie null and no events connected.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxOneWayEventMulticaster(this);
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(OneWayX.IOneWayEvents));
            }
            catch (Exception ex)
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink failed, cookie is null here, and the exception from this call is
                // caught below like any other.
                this.cookie.Disconnect();
            }
            catch (Exception ex)
            {
            }
        }
        
        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the created COM object. The cast throws if the object does not
                // implement IOneWay; that exception is swallowed, so ocx stays null and the
                // guarded members throw InvalidActiveXStateException.
                this.ocx = ((OneWayX.IOneWay)(this.GetOcx()));
            }
            catch (Exception ex)
            {
            }
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM sees this
    /// object only through the interfaces it implements, here IOneWayEvents.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class AxOneWayEventMulticaster : OneWayX.IOneWayEvents
    {
        
        /// <summary>
        /// The host this sink was made for, set once in the constructor and not changed afterwards.
        /// </summary>
        private AxOneWay parent;
        
        public AxOneWayEventMulticaster(AxOneWay parent)
        {
            this.parent = parent;
        }
    }
}
