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
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxOneWay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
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
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonPanel.Controls.Add(Me.KryptonTextBox1)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(284, 262)
        Me.KryptonPanel.TabIndex = 3
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(20, 15)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(100, 25)
        Me.KryptonLabel1.TabIndex = 3
        Me.KryptonLabel1.Text = "Set Password"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Set Password"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(20, 50)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(240, 20)
        Me.KryptonLabel2.TabIndex = 4
        Me.KryptonLabel2.Text = "The password is asked for at every start."
        Me.KryptonLabel2.Values.ExtraText = ""
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "The password is asked for at every start."
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(20, 90)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel3.TabIndex = 5
        Me.KryptonLabel3.Text = "Password"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "Password"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Location = New System.Drawing.Point(100, 90)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.KryptonTextBox1.Size = New System.Drawing.Size(160, 20)
        Me.KryptonTextBox1.TabIndex = 0
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(100, 115)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(160, 20)
        Me.KryptonLabel4.TabIndex = 6
        Me.KryptonLabel4.Text = "At least 6 characters"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "At least 6 characters"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(40, 210)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(95, 30)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Text = "Set Password"
        Me.KryptonButton1.Values.ExtraText = ""
        Me.KryptonButton1.Values.Image = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton1.Values.Text = "Set Password"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(150, 210)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(95, 30)
        Me.KryptonButton2.TabIndex = 2
        Me.KryptonButton2.Text = "Close"
        Me.KryptonButton2.Values.ExtraText = ""
        Me.KryptonButton2.Values.Image = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton2.Values.Text = "Close"
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.AxOneWay3)
        Me.Controls.Add(Me.AxOneWaySerial1)
        Me.Controls.Add(Me.AxOneWay2)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set Password"
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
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
