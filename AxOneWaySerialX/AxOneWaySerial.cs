namespace AxOneWaySerialX
{
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System;
    
    
    /// <summary>
    /// Wraps the serial control for a Windows Forms form.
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
        
        /// <summary>
        /// Where there is no COM (Mono), no ActiveX window is made: the host stays without a
        /// handle and ocx stays null.
        /// </summary>
        protected override void CreateHandle()
        {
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
                return base.ProcessMnemonic(charCode);
            }
            return false;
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
