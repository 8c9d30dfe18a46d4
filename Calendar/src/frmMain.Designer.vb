<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.lbl_shamsi = New System.Windows.Forms.Label()
        Me.lbl_georgian = New System.Windows.Forms.Label()
        Me.lbl_hijri = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.evt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_prev = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_search = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_shamsi
        '
        Me.lbl_shamsi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbl_shamsi.Location = New System.Drawing.Point(12, 9)
        Me.lbl_shamsi.Name = "lbl_shamsi"
        Me.lbl_shamsi.Size = New System.Drawing.Size(400, 25)
        Me.lbl_shamsi.TabIndex = 0
        Me.lbl_shamsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_georgian
        '
        Me.lbl_georgian.Location = New System.Drawing.Point(12, 34)
        Me.lbl_georgian.Name = "lbl_georgian"
        Me.lbl_georgian.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_georgian.Size = New System.Drawing.Size(400, 20)
        Me.lbl_georgian.TabIndex = 1
        Me.lbl_georgian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_hijri
        '
        Me.lbl_hijri.Location = New System.Drawing.Point(12, 54)
        Me.lbl_hijri.Name = "lbl_hijri"
        Me.lbl_hijri.Size = New System.Drawing.Size(400, 20)
        Me.lbl_hijri.TabIndex = 2
        Me.lbl_hijri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.evt})
        Me.lv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 80)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.RightToLeftLayout = True
        Me.lv.Size = New System.Drawing.Size(400, 150)
        Me.lv.TabIndex = 3
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'evt
        '
        Me.evt.Text = "رویداد"
        Me.evt.Width = 380
        '
        'btn_prev
        '
        Me.btn_prev.Location = New System.Drawing.Point(337, 236)
        Me.btn_prev.Name = "btn_prev"
        Me.btn_prev.Size = New System.Drawing.Size(75, 23)
        Me.btn_prev.TabIndex = 4
        Me.btn_prev.Text = "روز قبل"
        Me.btn_prev.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Location = New System.Drawing.Point(256, 236)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(75, 23)
        Me.btn_next.TabIndex = 5
        Me.btn_next.Text = "روز بعد"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(93, 236)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(90, 23)
        Me.btn_add.TabIndex = 6
        Me.btn_add.Text = "افزودن رویداد"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_search
        '
        Me.btn_search.Location = New System.Drawing.Point(12, 236)
        Me.btn_search.Name = "btn_search"
        Me.btn_search.Size = New System.Drawing.Size(75, 23)
        Me.btn_search.TabIndex = 7
        Me.btn_search.Text = "جستجو"
        Me.btn_search.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 271)
        Me.Controls.Add(Me.btn_search)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.btn_prev)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.lbl_hijri)
        Me.Controls.Add(Me.lbl_georgian)
        Me.Controls.Add(Me.lbl_shamsi)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تقویم"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_shamsi As System.Windows.Forms.Label
    Friend WithEvents lbl_georgian As System.Windows.Forms.Label
    Friend WithEvents lbl_hijri As System.Windows.Forms.Label
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents evt As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_prev As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_search As System.Windows.Forms.Button
End Class
