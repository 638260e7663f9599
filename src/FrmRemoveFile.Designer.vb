<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRemoveFile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRemoveFile))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pIcBanner = New System.Windows.Forms.PictureBox()
        Me.myTime = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pIcBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Removing MinisipOrg"
        '
        'pIcBanner
        '
        Me.pIcBanner.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pIcBanner.Image = My.Resources.Resources.SmallBanner
        Me.pIcBanner.Location = New System.Drawing.Point(-2, 0)
        Me.pIcBanner.Name = "pIcBanner"
        Me.pIcBanner.Size = New System.Drawing.Size(237, 65)
        Me.pIcBanner.TabIndex = 1
        Me.pIcBanner.TabStop = False
        '
        'myTime
        '
        Me.myTime.Enabled = True
        Me.myTime.Interval = 10
        '
        'FrmRemoveFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(233, 77)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pIcBanner)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRemoveFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enigma"
        CType(Me.pIcBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pIcBanner As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents myTime As System.Windows.Forms.Timer
End Class
