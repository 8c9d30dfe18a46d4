<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MessageBox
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
        Me.pic_icon = New System.Windows.Forms.PictureBox
        Me.lbl_prompt = New System.Windows.Forms.Label
        Me.btn_yes = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_no = New System.Windows.Forms.Button
        Me.btn_ignore = New System.Windows.Forms.Button
        Me.btn_retry = New System.Windows.Forms.Button
        Me.btn_abort = New System.Windows.Forms.Button
        Me.lbl_test = New System.Windows.Forms.Label
        CType(Me.pic_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic_icon
        '
        Me.pic_icon.Location = New System.Drawing.Point(101, 64)
        Me.pic_icon.Margin = New System.Windows.Forms.Padding(0)
        Me.pic_icon.Name = "pic_icon"
        Me.pic_icon.Size = New System.Drawing.Size(48, 48)
        Me.pic_icon.TabIndex = 0
        Me.pic_icon.TabStop = False
        '
        'lbl_prompt
        '
        Me.lbl_prompt.AutoSize = True
        Me.lbl_prompt.Location = New System.Drawing.Point(44, 93)
        Me.lbl_prompt.Name = "lbl_prompt"
        Me.lbl_prompt.Size = New System.Drawing.Size(41, 13)
        Me.lbl_prompt.TabIndex = 1
        Me.lbl_prompt.Text = "prompt"
        '
        'btn_yes
        '
        Me.btn_yes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btn_yes.Location = New System.Drawing.Point(12, 67)
        Me.btn_yes.Name = "btn_yes"
        Me.btn_yes.Size = New System.Drawing.Size(83, 23)
        Me.btn_yes.TabIndex = 0
        Me.btn_yes.Text = "بله"
        Me.btn_yes.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.Location = New System.Drawing.Point(101, 38)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(83, 23)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "انصراف"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ok.Location = New System.Drawing.Point(12, 38)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(83, 23)
        Me.btn_ok.TabIndex = 2
        Me.btn_ok.Text = "تایید"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_no
        '
        Me.btn_no.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btn_no.Location = New System.Drawing.Point(190, 38)
        Me.btn_no.Name = "btn_no"
        Me.btn_no.Size = New System.Drawing.Size(83, 23)
        Me.btn_no.TabIndex = 1
        Me.btn_no.Text = "خیر"
        Me.btn_no.UseVisualStyleBackColor = True
        '
        'btn_ignore
        '
        Me.btn_ignore.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btn_ignore.Location = New System.Drawing.Point(12, 9)
        Me.btn_ignore.Name = "btn_ignore"
        Me.btn_ignore.Size = New System.Drawing.Size(83, 23)
        Me.btn_ignore.TabIndex = 6
        Me.btn_ignore.Text = "نادیده گرفتن"
        Me.btn_ignore.UseVisualStyleBackColor = True
        '
        'btn_retry
        '
        Me.btn_retry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btn_retry.Location = New System.Drawing.Point(101, 9)
        Me.btn_retry.Name = "btn_retry"
        Me.btn_retry.Size = New System.Drawing.Size(83, 23)
        Me.btn_retry.TabIndex = 5
        Me.btn_retry.Text = "سعی مجدد"
        Me.btn_retry.UseVisualStyleBackColor = True
        '
        'btn_abort
        '
        Me.btn_abort.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btn_abort.Location = New System.Drawing.Point(190, 9)
        Me.btn_abort.Name = "btn_abort"
        Me.btn_abort.Size = New System.Drawing.Size(83, 23)
        Me.btn_abort.TabIndex = 4
        Me.btn_abort.Text = "توقف عملیات"
        Me.btn_abort.UseVisualStyleBackColor = True
        '
        'lbl_test
        '
        Me.lbl_test.AutoSize = True
        Me.lbl_test.Location = New System.Drawing.Point(12, 93)
        Me.lbl_test.Name = "lbl_test"
        Me.lbl_test.Size = New System.Drawing.Size(26, 13)
        Me.lbl_test.TabIndex = 7
        Me.lbl_test.Text = "test"
        Me.lbl_test.Visible = False
        '
        'frm_MessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_test)
        Me.Controls.Add(Me.btn_abort)
        Me.Controls.Add(Me.btn_no)
        Me.Controls.Add(Me.btn_ignore)
        Me.Controls.Add(Me.btn_retry)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_yes)
        Me.Controls.Add(Me.lbl_prompt)
        Me.Controls.Add(Me.pic_icon)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_MessageBox"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "title"
        CType(Me.pic_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic_icon As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_prompt As System.Windows.Forms.Label
    Friend WithEvents btn_yes As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_no As System.Windows.Forms.Button
    Friend WithEvents btn_ignore As System.Windows.Forms.Button
    Friend WithEvents btn_retry As System.Windows.Forms.Button
    Friend WithEvents btn_abort As System.Windows.Forms.Button
    Friend WithEvents lbl_test As System.Windows.Forms.Label
End Class
