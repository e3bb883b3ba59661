<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPredefinedViews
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPredefinedViews))
        Me.tvReports = New System.Windows.Forms.TreeView()
        Me.ilReports = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdLoad = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tvReports
        '
        Me.tvReports.ImageIndex = 0
        Me.tvReports.ImageList = Me.ilReports
        Me.tvReports.Location = New System.Drawing.Point(4, 24)
        Me.tvReports.Margin = New System.Windows.Forms.Padding(5)
        Me.tvReports.Name = "tvReports"
        Me.tvReports.SelectedImageIndex = 0
        Me.tvReports.Size = New System.Drawing.Size(354, 510)
        Me.tvReports.TabIndex = 1
        '
        'ilReports
        '
        Me.ilReports.ImageStream = CType(resources.GetObject("ilReports.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilReports.TransparentColor = System.Drawing.Color.Transparent
        Me.ilReports.Images.SetKeyName(0, "folder")
        Me.ilReports.Images.SetKeyName(1, "report")
        Me.ilReports.Images.SetKeyName(2, "userFolder")
        Me.ilReports.Images.SetKeyName(3, "userReport")
        Me.ilReports.Images.SetKeyName(4, "Grid")
        Me.ilReports.Images.SetKeyName(5, "Chart")
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(366, 56)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(125, 26)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(366, 24)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(125, 26)
        Me.cmdLoad.TabIndex = 5
        Me.cmdLoad.Text = "L&oad"
        Me.cmdLoad.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Select a predefined view to load"
        '
        'frmPredefinedViews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 541)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdLoad)
        Me.Controls.Add(Me.tvReports)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPredefinedViews"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Predefined Views"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvReports As System.Windows.Forms.TreeView
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdLoad As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ilReports As System.Windows.Forms.ImageList
End Class
