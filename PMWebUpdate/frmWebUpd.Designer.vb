<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebUpd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebUpd))
        Me.ctlStatus = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ctlAbbrechen = New System.Windows.Forms.Button()
        Me.AxCryptX1 = New AxCryptXCtl.AxCryptX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ctlBpS = New System.Windows.Forms.TextBox()
        CType(Me.AxCryptX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctlStatus
        '
        Me.ctlStatus.Location = New System.Drawing.Point(5, 5)
        Me.ctlStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ctlStatus.Multiline = True
        Me.ctlStatus.Name = "ctlStatus"
        Me.ctlStatus.ReadOnly = True
        Me.ctlStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ctlStatus.Size = New System.Drawing.Size(527, 276)
        Me.ctlStatus.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 320)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(524, 25)
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Visible = False
        '
        'ctlAbbrechen
        '
        Me.ctlAbbrechen.Location = New System.Drawing.Point(445, 288)
        Me.ctlAbbrechen.Name = "ctlAbbrechen"
        Me.ctlAbbrechen.Size = New System.Drawing.Size(87, 27)
        Me.ctlAbbrechen.TabIndex = 0
        Me.ctlAbbrechen.Text = "Abbrechen"
        Me.ctlAbbrechen.UseVisualStyleBackColor = True
        '
        'AxCryptX1
        '
        Me.AxCryptX1.Enabled = True
        Me.AxCryptX1.Location = New System.Drawing.Point(407, 283)
        Me.AxCryptX1.Name = "AxCryptX1"
        Me.AxCryptX1.OcxState = CType(resources.GetObject("AxCryptX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCryptX1.Size = New System.Drawing.Size(40, 40)
        Me.AxCryptX1.TabIndex = 9
        Me.AxCryptX1.Visible = False
        '
        'Timer1
        '
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(117, 293)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 21)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Bytes pro Sekunde"
        '
        'ctlBpS
        '
        Me.ctlBpS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlBpS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctlBpS.Location = New System.Drawing.Point(7, 293)
        Me.ctlBpS.Name = "ctlBpS"
        Me.ctlBpS.ReadOnly = True
        Me.ctlBpS.Size = New System.Drawing.Size(104, 20)
        Me.ctlBpS.TabIndex = 11
        Me.ctlBpS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmWebUpd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(535, 354)
        Me.Controls.Add(Me.ctlBpS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AxCryptX1)
        Me.Controls.Add(Me.ctlAbbrechen)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ctlStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmWebUpd"
        Me.Text = "Opti.PM Webupdate"
        Me.TopMost = True
        CType(Me.AxCryptX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ctlStatus As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ctlAbbrechen As System.Windows.Forms.Button
    Friend WithEvents AxCryptX1 As AxCryptXCtl.AxCryptX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ctlBpS As System.Windows.Forms.TextBox
End Class
