<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reports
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
        Me.headlbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.reportgrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.reportgrid2 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        CType(Me.reportgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reportgrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'headlbl
        '
        Me.headlbl.AutoSize = False
        Me.headlbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.headlbl.Location = New System.Drawing.Point(0, 0)
        Me.headlbl.Name = "headlbl"
        Me.headlbl.Size = New System.Drawing.Size(884, 64)
        Me.headlbl.TabIndex = 0
        '
        'reportgrid
        '
        Me.reportgrid.AllowUserToAddRows = False
        Me.reportgrid.AllowUserToDeleteRows = False
        Me.reportgrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.reportgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.reportgrid.Location = New System.Drawing.Point(0, 64)
        Me.reportgrid.Name = "reportgrid"
        Me.reportgrid.ReadOnly = True
        Me.reportgrid.Size = New System.Drawing.Size(884, 297)
        Me.reportgrid.TabIndex = 1
        '
        'reportgrid2
        '
        Me.reportgrid2.AllowUserToAddRows = False
        Me.reportgrid2.AllowUserToDeleteRows = False
        Me.reportgrid2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.reportgrid2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.reportgrid2.Location = New System.Drawing.Point(0, 361)
        Me.reportgrid2.Name = "reportgrid2"
        Me.reportgrid2.ReadOnly = True
        Me.reportgrid2.Size = New System.Drawing.Size(884, 200)
        Me.reportgrid2.TabIndex = 2
        Me.reportgrid2.Visible = False
        '
        'Reports
        '
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.reportgrid)
        Me.Controls.Add(Me.reportgrid2)
        Me.Controls.Add(Me.headlbl)
        Me.Name = "Reports"
        Me.Text = "Reports"
        CType(Me.reportgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.reportgrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents headlbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents reportgrid As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents reportgrid2 As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
End Class
