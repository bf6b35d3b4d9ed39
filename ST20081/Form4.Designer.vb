<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.AxOneWay2 = New AxOneWayX.AxOneWay
        Me.AxOneWaySerial2 = New AxOneWaySerialX.AxOneWaySerial
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWaySerial2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxOneWay2
        '
        Me.AxOneWay2.Location = New System.Drawing.Point(289, 158)
        Me.AxOneWay2.Name = "AxOneWay2"
        Me.AxOneWay2.OcxState = CType(resources.GetObject("AxOneWay2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWay2.Size = New System.Drawing.Size(32, 32)
        Me.AxOneWay2.TabIndex = 0
        '
        'AxOneWaySerial2
        '
        Me.AxOneWaySerial2.Location = New System.Drawing.Point(0, 0)
        Me.AxOneWaySerial2.Name = "AxOneWaySerial2"
        Me.AxOneWaySerial2.TabIndex = 0
        '
        'Form4
        '
        Me.ClientSize = New System.Drawing.Size(454, 273)
        Me.Controls.Add(Me.AxOneWay2)
        Me.Name = "Form4"
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWaySerial2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Public Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    Friend WithEvents KryptonNavigator1 As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KryptonPage1 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage2 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonNavigator2 As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KryptonPage3 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonPage4 As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents AxOneWaySerial1 As AxOneWaySerialX.AxOneWaySerial
    Private WithEvents AxOneWay1 As AxOneWayX.AxOneWay
    Friend WithEvents AxOneWay2 As AxOneWayX.AxOneWay
    Private WithEvents AxOneWaySerial2 As AxOneWaySerialX.AxOneWaySerial

End Class
