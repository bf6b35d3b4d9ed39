<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.AxOneWay2 = New AxOneWayX.AxOneWay
        Me.AxOneWaySerial1 = New AxOneWaySerialX.AxOneWaySerial
        Me.AxOneWay3 = New AxOneWayX.AxOneWay
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWay3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxOneWay2
        '
        Me.AxOneWay2.Location = New System.Drawing.Point(118, 209)
        Me.AxOneWay2.Name = "AxOneWay2"
        Me.AxOneWay2.OcxState = CType(resources.GetObject("AxOneWay2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWay2.Size = New System.Drawing.Size(75, 23)
        Me.AxOneWay2.TabIndex = 0
        '
        'AxOneWaySerial1
        '
        Me.AxOneWaySerial1.Location = New System.Drawing.Point(61, 141)
        Me.AxOneWaySerial1.Name = "AxOneWaySerial1"
        Me.AxOneWaySerial1.OcxState = CType(resources.GetObject("AxOneWaySerial1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWaySerial1.Size = New System.Drawing.Size(75, 23)
        Me.AxOneWaySerial1.TabIndex = 1
        '
        'AxOneWay3
        '
        Me.AxOneWay3.Location = New System.Drawing.Point(40, 62)
        Me.AxOneWay3.Name = "AxOneWay3"
        Me.AxOneWay3.OcxState = CType(resources.GetObject("AxOneWay3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWay3.Size = New System.Drawing.Size(75, 23)
        Me.AxOneWay3.TabIndex = 2
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.AxOneWay3)
        Me.Controls.Add(Me.AxOneWaySerial1)
        Me.Controls.Add(Me.AxOneWay2)
        Me.Name = "Form2"
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWay3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AxOneWay1 As AxOneWayX.AxOneWay
    Friend WithEvents AxOneWay2 As AxOneWayX.AxOneWay
    Friend WithEvents AxOneWaySerial1 As AxOneWaySerialX.AxOneWaySerial
    Friend WithEvents AxOneWay3 As AxOneWayX.AxOneWay
End Class
