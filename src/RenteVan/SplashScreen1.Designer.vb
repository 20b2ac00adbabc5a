Namespace RenteVan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProductName As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents Sfpgformatlayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Rlspgformatlayout As System.Windows.Forms.TableLayoutPanel
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Sfpgformatlayout = New System.Windows.Forms.TableLayoutPanel()
        Me.ProductName = New System.Windows.Forms.Label()
        Me.Rlspgformatlayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Version = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.Sfpgformatlayout.SuspendLayout()
        Me.Rlspgformatlayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'Sfpgformatlayout
        '
        Me.Sfpgformatlayout.BackColor = System.Drawing.Color.Transparent
        Me.Sfpgformatlayout.ColumnCount = 1
        Me.Sfpgformatlayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Sfpgformatlayout.Controls.Add(Me.ProductName, 0, 0)
        Me.Sfpgformatlayout.Controls.Add(Me.Rlspgformatlayout, 0, 1)
        Me.Sfpgformatlayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sfpgformatlayout.Location = New System.Drawing.Point(0, 0)
        Me.Sfpgformatlayout.Name = "Sfpgformatlayout"
        Me.Sfpgformatlayout.RowCount = 2
        Me.Sfpgformatlayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Sfpgformatlayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Sfpgformatlayout.Size = New System.Drawing.Size(396, 200)
        Me.Sfpgformatlayout.TabIndex = 0
        '
        'ProductName
        '
        Me.ProductName.BackColor = System.Drawing.Color.Transparent
        Me.ProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductName.Location = New System.Drawing.Point(3, 0)
        Me.ProductName.Name = "ProductName"
        Me.ProductName.Size = New System.Drawing.Size(390, 120)
        Me.ProductName.TabIndex = 0
        Me.ProductName.Text = "Product Name"
        Me.ProductName.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Rlspgformatlayout
        '
        Me.Rlspgformatlayout.BackColor = System.Drawing.Color.Transparent
        Me.Rlspgformatlayout.ColumnCount = 1
        Me.Rlspgformatlayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Rlspgformatlayout.Controls.Add(Me.Version, 0, 0)
        Me.Rlspgformatlayout.Controls.Add(Me.Copyright, 0, 1)
        Me.Rlspgformatlayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rlspgformatlayout.Location = New System.Drawing.Point(3, 123)
        Me.Rlspgformatlayout.Name = "Rlspgformatlayout"
        Me.Rlspgformatlayout.RowCount = 2
        Me.Rlspgformatlayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Rlspgformatlayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Rlspgformatlayout.Size = New System.Drawing.Size(390, 74)
        Me.Rlspgformatlayout.TabIndex = 1
        '
        'Version
        '
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Version.Location = New System.Drawing.Point(3, 0)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(384, 37)
        Me.Version.TabIndex = 0
        Me.Version.Text = "Version {0}.{1:00}"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Copyright.Location = New System.Drawing.Point(3, 37)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(384, 37)
        Me.Copyright.TabIndex = 1
        Me.Copyright.Text = "Copyright"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.Sfpgformatlayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Sfpgformatlayout.ResumeLayout(False)
        Me.Rlspgformatlayout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
