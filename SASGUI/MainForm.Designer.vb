<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.RibbonButton2 = New mRibbon.RibbonButton
        Me.RibbonButton1 = New mRibbon.RibbonButton
        Me.flxstatus = New C1.Win.C1FlexGrid.C1FlexGrid
        CType(Me.flxstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonButton2.Image = My.Resources.Resources.Config_Tools_110x110
        Me.RibbonButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton2.IsFlat = True
        Me.RibbonButton2.IsPressed = False
        Me.RibbonButton2.Location = New System.Drawing.Point(135, 1)
        Me.RibbonButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton2.Size = New System.Drawing.Size(110, 155)
        Me.RibbonButton2.TabIndex = 10
        Me.RibbonButton2.Text = "Configure"
        Me.RibbonButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonButton1.Image = My.Resources.Resources.Upload_Database_110x110
        Me.RibbonButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RibbonButton1.IsFlat = True
        Me.RibbonButton1.IsPressed = False
        Me.RibbonButton1.Location = New System.Drawing.Point(12, -11)
        Me.RibbonButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.Padding = New System.Windows.Forms.Padding(2)
        Me.RibbonButton1.Size = New System.Drawing.Size(110, 167)
        Me.RibbonButton1.TabIndex = 8
        Me.RibbonButton1.Text = "Process Apps"
        Me.RibbonButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'flxstatus
        '
        Me.flxstatus.AllowEditing = False
        Me.flxstatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flxstatus.ColumnInfo = "10,1,0,0,0,85,Columns:"
        Me.flxstatus.Location = New System.Drawing.Point(17, 160)
        Me.flxstatus.Name = "flxstatus"
        Me.flxstatus.Rows.DefaultSize = 17
        Me.flxstatus.Size = New System.Drawing.Size(857, 413)
        Me.flxstatus.TabIndex = 0
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 585)
        Me.Controls.Add(Me.flxstatus)
        Me.Controls.Add(Me.RibbonButton2)
        Me.Controls.Add(Me.RibbonButton1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "Scanned Application Service"
        CType(Me.flxstatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonButton1 As mRibbon.RibbonButton
    Friend WithEvents RibbonButton2 As mRibbon.RibbonButton
    Friend WithEvents flxstatus As C1.Win.C1FlexGrid.C1FlexGrid

End Class
