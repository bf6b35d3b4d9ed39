namespace AxOneWaySerialX
{
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System;
    
    
    /// <summary>
    /// Wraps the serial control for a Windows Forms form. Every member throws
    /// InvalidActiveXStateException until the control is live and its interface has been obtained.
    /// </summary>
    [DesignTimeVisibleAttribute(true)]
    [AxHost.ClsidAttribute("{88da27e7-f2f8-4b2a-999a-494d973b1451}")]
    public class AxOneWaySerial : AxHost
    {
        
        private OneWaySerialX.IOneWaySerial ocx;
        
        private AxOneWaySerialEventMulticaster eventMulticaster;
        
        private ConnectionPointCookie cookie;
        
        public AxOneWaySerial() : 
                base("88da27e7-f2f8-4b2a-999a-494d973b1451")
        {
        }
        
        public virtual int GenerateSerial()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GenerateSerial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int returnValue = this.ocx.GenerateSerial();
            return returnValue;
        }
        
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
            if ((Type.GetType("Mono.Runtime") == null))
            {
                base.CreateHandle();
            }
        }
        
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxOneWaySerialEventMulticaster(this);
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(OneWaySerialX.IOneWaySerialEvents));
            }
            catch (Exception ex)
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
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
                this.ocx = ((OneWaySerialX.IOneWaySerial)(this.GetOcx()));
            }
            catch (Exception ex)
            {
            }
        }
    }
}
