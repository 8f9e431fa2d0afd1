<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
        Me.LB_COPYRIGHT = New System.Windows.Forms.Label()
        Me.LB_PRODUCT_NAME = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.LB_DESCRIPTION = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB_COPYRIGHT
        '
        Me.LB_COPYRIGHT.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LB_COPYRIGHT.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_COPYRIGHT.Location = New System.Drawing.Point(284, 55)
        Me.LB_COPYRIGHT.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LB_COPYRIGHT.Name = "LB_COPYRIGHT"
        Me.LB_COPYRIGHT.Size = New System.Drawing.Size(488, 21)
        Me.LB_COPYRIGHT.TabIndex = 7
        Me.LB_COPYRIGHT.Text = "Copyright"
        Me.LB_COPYRIGHT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_PRODUCT_NAME
        '
        Me.LB_PRODUCT_NAME.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LB_PRODUCT_NAME.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_PRODUCT_NAME.Location = New System.Drawing.Point(284, 15)
        Me.LB_PRODUCT_NAME.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LB_PRODUCT_NAME.Name = "LB_PRODUCT_NAME"
        Me.LB_PRODUCT_NAME.Size = New System.Drawing.Size(488, 21)
        Me.LB_PRODUCT_NAME.TabIndex = 6
        Me.LB_PRODUCT_NAME.Text = "Product Name"
        Me.LB_PRODUCT_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Location = New System.Drawing.Point(711, 545)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 5
        Me.OKButton.Text = "&OK"
        '
        'LB_DESCRIPTION
        '
        Me.LB_DESCRIPTION.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_DESCRIPTION.Location = New System.Drawing.Point(281, 117)
        Me.LB_DESCRIPTION.Name = "LB_DESCRIPTION"
        Me.LB_DESCRIPTION.Size = New System.Drawing.Size(505, 409)
        Me.LB_DESCRIPTION.TabIndex = 8
        Me.LB_DESCRIPTION.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.LOGO
        Me.PictureBox1.Location = New System.Drawing.Point(26, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(212, 511)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'AboutBox1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(794, 576)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LB_DESCRIPTION)
        Me.Controls.Add(Me.LB_COPYRIGHT)
        Me.Controls.Add(Me.LB_PRODUCT_NAME)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "A Propos"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB_COPYRIGHT As System.Windows.Forms.Label
    Friend WithEvents LB_PRODUCT_NAME As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LB_DESCRIPTION As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
