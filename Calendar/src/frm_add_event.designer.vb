<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_add_event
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_title = New System.Windows.Forms.TextBox
        Me.btn_ok = New System.Windows.Forms.Button
        Me.chk_remind = New System.Windows.Forms.CheckBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_sample = New System.Windows.Forms.Label
        Me.btn_backcolor = New System.Windows.Forms.Button
        Me.btn_forecolor = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(286, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "توضیحات :"
        '
        'txt_title
        '
        Me.txt_title.Location = New System.Drawing.Point(6, 20)
        Me.txt_title.Multiline = True
        Me.txt_title.Name = "txt_title"
        Me.txt_title.Size = New System.Drawing.Size(274, 60)
        Me.txt_title.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(284, 188)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 2
        Me.btn_ok.TabStop = False
        Me.btn_ok.Text = "تایید"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'chk_remind
        '
        Me.chk_remind.AutoSize = True
        Me.chk_remind.Location = New System.Drawing.Point(248, 20)
        Me.chk_remind.Name = "chk_remind"
        Me.chk_remind.Size = New System.Drawing.Size(89, 17)
        Me.chk_remind.TabIndex = 3
        Me.chk_remind.Text = "یادآوری از قبل"
        Me.chk_remind.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.Location = New System.Drawing.Point(12, 188)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.TabStop = False
        Me.btn_cancel.Text = "انصراف"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_title)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 88)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_sample)
        Me.GroupBox2.Controls.Add(Me.btn_backcolor)
        Me.GroupBox2.Controls.Add(Me.chk_remind)
        Me.GroupBox2.Controls.Add(Me.btn_forecolor)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(347, 76)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'lbl_sample
        '
        Me.lbl_sample.Location = New System.Drawing.Point(31, 43)
        Me.lbl_sample.Name = "lbl_sample"
        Me.lbl_sample.Size = New System.Drawing.Size(63, 23)
        Me.lbl_sample.TabIndex = 8
        Me.lbl_sample.Text = "مثال نمونه"
        Me.lbl_sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_backcolor
        '
        Me.btn_backcolor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_backcolor.Location = New System.Drawing.Point(203, 43)
        Me.btn_backcolor.Name = "btn_backcolor"
        Me.btn_backcolor.Size = New System.Drawing.Size(64, 23)
        Me.btn_backcolor.TabIndex = 7
        Me.btn_backcolor.Text = "رنگ زمینه"
        Me.btn_backcolor.UseVisualStyleBackColor = True
        '
        'btn_forecolor
        '
        Me.btn_forecolor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_forecolor.ForeColor = System.Drawing.SystemColors.Menu
        Me.btn_forecolor.Location = New System.Drawing.Point(273, 43)
        Me.btn_forecolor.Name = "btn_forecolor"
        Me.btn_forecolor.Size = New System.Drawing.Size(64, 23)
        Me.btn_forecolor.TabIndex = 7
        Me.btn_forecolor.Text = "رنگ متن"
        Me.btn_forecolor.UseVisualStyleBackColor = True
        '
        'frm_add_event
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(373, 222)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_add_event"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "افزودن رویداد {0}"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_title As System.Windows.Forms.TextBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents chk_remind As System.Windows.Forms.CheckBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_sample As System.Windows.Forms.Label
    Friend WithEvents btn_backcolor As System.Windows.Forms.Button
    Friend WithEvents btn_forecolor As System.Windows.Forms.Button
End Class
