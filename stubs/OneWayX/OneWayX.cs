// Stand-in for the OneWayX licensing control's type library and class. The control is a licensed
// COM component that cannot be had, and there is no COM here, so this is a plain class with the
// members the program and the AxOneWay wrapper call. It holds no licence and stays so: GetData
// answers with an unpaid trial (AppStatus Trial, AppDaysLeft 0); SetData, ApplySerial, CheckSerial
// and the online calls refuse and change nothing. Nothing makes it answer Purchased, Authorized
// or Registered.
namespace OneWayX
{
    using System.Runtime.InteropServices;

    public enum TxAppStatus
    {
        Registered = 0,
        Trial = 1,
        Authorized = 2,
        Purchased = 3,
        Expired = 4,
        TrialExpired = 5
    }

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

    public interface IOneWay
    {
        TxAppStatus AppStatus { get; }
        int AppDaysLeft { get; }
        string HardWareID { get; }
        bool sSerialValid { get; }
        TxSerialAction sSerialAction { get; }
        int sExpireDay { get; }
        int sExpireMonth { get; }
        int sExpireYear { get; }
        int sCustomInfo { get; }
        int sMaxComputers { get; }
        bool DoubleBuffered { get; set; }
        bool AlignDisabled { get; }
        int VisibleDockClientCount { get; }
        bool Enabled { get; set; }
        bool Visible { get; set; }
        bool CheckSerial(string appID, string serial);
        int OnlineReg(string uRL, string serial, string miscInfo, int sMaxComputers);
        bool GetData(string appID);
        bool SetData(string appID, TxAppStatus newAppStatus, int newAppDaysLeft);
        bool ApplySerial(string appID, string serial);
        int OnlineApplySerial(string appID, string serial, string uRL, string miscInfo);
        int DrawTextBiDiModeFlagsReadingOnly();
        void InitiateAction();
        bool IsRightToLeft();
        bool UseRightToLeftReading();
        bool UseRightToLeftScrollBar();
        void SetSubComponent(bool IsSubComponent);
    }

    /// <summary>
    /// The control raises no events.
    /// </summary>
    public interface IOneWayEvents
    {
    }

    /// <summary>
    /// The coclass interface: New OneWay makes a OneWayClass.
    /// </summary>
    [CoClass(typeof(OneWayClass))]
    public interface OneWay : IOneWay
    {
    }

    public class OneWayClass : IOneWay, OneWay
    {
        /// <summary>
        /// Returned by the online calls: nothing was registered.
        /// </summary>
        private const int Refused = -1;

        private bool doubleBuffered;
        private bool enabled = true;
        private bool visible = true;

        public virtual TxAppStatus AppStatus
        {
            get { return TxAppStatus.Trial; }
        }

        public virtual int AppDaysLeft
        {
            get { return 0; }
        }

        public virtual string HardWareID
        {
            get { return string.Empty; }
        }

        public virtual bool sSerialValid
        {
            get { return false; }
        }

        public virtual TxSerialAction sSerialAction
        {
            get { return TxSerialAction.saNewTrial; }
        }

        public virtual int sExpireDay
        {
            get { return 0; }
        }

        public virtual int sExpireMonth
        {
            get { return 0; }
        }

        public virtual int sExpireYear
        {
            get { return 0; }
        }

        public virtual int sCustomInfo
        {
            get { return 0; }
        }

        public virtual int sMaxComputers
        {
            get { return 0; }
        }

        public virtual bool DoubleBuffered
        {
            get { return this.doubleBuffered; }
            set { this.doubleBuffered = value; }
        }

        public virtual bool AlignDisabled
        {
            get { return false; }
        }

        public virtual int VisibleDockClientCount
        {
            get { return 0; }
        }

        public virtual bool Enabled
        {
            get { return this.enabled; }
            set { this.enabled = value; }
        }

        public virtual bool Visible
        {
            get { return this.visible; }
            set { this.visible = value; }
        }

        /// <summary>
        /// No serial is valid: there is no licence to check it against.
        /// </summary>
        public virtual bool CheckSerial(string appID, string serial)
        {
            return false;
        }

        public virtual int OnlineReg(string uRL, string serial, string miscInfo, int sMaxComputers)
        {
            return Refused;
        }

        /// <summary>
        /// The data for any appID reads as an unpaid trial.
        /// </summary>
        public virtual bool GetData(string appID)
        {
            return true;
        }

        public virtual bool SetData(string appID, TxAppStatus newAppStatus, int newAppDaysLeft)
        {
            return false;
        }

        public virtual bool ApplySerial(string appID, string serial)
        {
            return false;
        }

        public virtual int OnlineApplySerial(string appID, string serial, string uRL, string miscInfo)
        {
            return Refused;
        }

        public virtual int DrawTextBiDiModeFlagsReadingOnly()
        {
            return 0;
        }

        public virtual void InitiateAction()
        {
        }

        public virtual bool IsRightToLeft()
        {
            return false;
        }

        public virtual bool UseRightToLeftReading()
        {
            return false;
        }

        public virtual bool UseRightToLeftScrollBar()
        {
            return false;
        }

        public virtual void SetSubComponent(bool IsSubComponent)
        {
        }
    }
}
