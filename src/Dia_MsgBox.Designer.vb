<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dia_MsgBox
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
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.lbl_Msg = New System.Windows.Forms.Label()
        Me.btn_Yes = New System.Windows.Forms.Button()
        Me.btn_No = New System.Windows.Forms.Button()
        Me.Chk_同処理適用Flg = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_OK.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_OK.ForeColor = System.Drawing.Color.White
        Me.btn_OK.Location = New System.Drawing.Point(256, 140)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(154, 49)
        Me.btn_OK.TabIndex = 0
        Me.btn_OK.Text = "OK"
        Me.btn_OK.UseVisualStyleBackColor = False
        Me.btn_OK.Visible = False
        '
        'lbl_Msg
        '
        Me.lbl_Msg.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Msg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Msg.Location = New System.Drawing.Point(12, 18)
        Me.lbl_Msg.Name = "lbl_Msg"
        Me.lbl_Msg.Size = New System.Drawing.Size(653, 119)
        Me.lbl_Msg.TabIndex = 1
        Me.lbl_Msg.Text = "Label1"
        Me.lbl_Msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Yes
        '
        Me.btn_Yes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Yes.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Yes.ForeColor = System.Drawing.Color.White
        Me.btn_Yes.Location = New System.Drawing.Point(96, 140)
        Me.btn_Yes.Name = "btn_Yes"
        Me.btn_Yes.Size = New System.Drawing.Size(154, 49)
        Me.btn_Yes.TabIndex = 2
        Me.btn_Yes.Text = "はい"
        Me.btn_Yes.UseVisualStyleBackColor = False
        Me.btn_Yes.Visible = False
        '
        'btn_No
        '
        Me.btn_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_No.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_No.ForeColor = System.Drawing.Color.White
        Me.btn_No.Location = New System.Drawing.Point(416, 140)
        Me.btn_No.Name = "btn_No"
        Me.btn_No.Size = New System.Drawing.Size(154, 49)
        Me.btn_No.TabIndex = 3
        Me.btn_No.Text = "いいえ"
        Me.btn_No.UseVisualStyleBackColor = False
        Me.btn_No.Visible = False
        '
        'Chk_同処理適用Flg
        '
        Me.Chk_同処理適用Flg.AutoSize = True
        Me.Chk_同処理適用Flg.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_同処理適用Flg.ForeColor = System.Drawing.SystemColors.MenuText
        Me.Chk_同処理適用Flg.Location = New System.Drawing.Point(116, 192)
        Me.Chk_同処理適用Flg.Name = "Chk_同処理適用Flg"
        Me.Chk_同処理適用Flg.Size = New System.Drawing.Size(478, 25)
        Me.Chk_同処理適用Flg.TabIndex = 4
        Me.Chk_同処理適用Flg.Text = "同様の処理全てに適用する。（同じ確認を行いません）"
        Me.Chk_同処理適用Flg.UseVisualStyleBackColor = True
        Me.Chk_同処理適用Flg.Visible = False
        '
        'Dia_MsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleGreen
        Me.ClientSize = New System.Drawing.Size(677, 222)
        Me.Controls.Add(Me.Chk_同処理適用Flg)
        Me.Controls.Add(Me.btn_No)
        Me.Controls.Add(Me.btn_Yes)
        Me.Controls.Add(Me.lbl_Msg)
        Me.Controls.Add(Me.btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Dia_MsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents lbl_Msg As System.Windows.Forms.Label
    Friend WithEvents btn_Yes As System.Windows.Forms.Button
    Friend WithEvents btn_No As System.Windows.Forms.Button
    Friend WithEvents Chk_同処理適用Flg As System.Windows.Forms.CheckBox
End Class
