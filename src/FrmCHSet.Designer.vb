<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCHSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.btnCheckALOn = New System.Windows.Forms.Button
        Me.btnCheckALOff = New System.Windows.Forms.Button
        Me.lstCH = New System.Windows.Forms.CheckedListBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.btnCheckALOn)
        Me.pnlMain.Controls.Add(Me.btnCheckALOff)
        Me.pnlMain.Controls.Add(Me.lstCH)
        Me.pnlMain.Location = New System.Drawing.Point(4, 2)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(357, 347)
        Me.pnlMain.TabIndex = 38
        '
        'btnCheckALOn
        '
        Me.btnCheckALOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCheckALOn.ForeColor = System.Drawing.Color.White
        Me.btnCheckALOn.Location = New System.Drawing.Point(255, 0)
        Me.btnCheckALOn.Name = "btnCheckALOn"
        Me.btnCheckALOn.Size = New System.Drawing.Size(98, 27)
        Me.btnCheckALOn.TabIndex = 2
        Me.btnCheckALOn.Text = "全てチェックOn"
        Me.btnCheckALOn.UseVisualStyleBackColor = False
        '
        'btnCheckALOff
        '
        Me.btnCheckALOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCheckALOff.ForeColor = System.Drawing.Color.White
        Me.btnCheckALOff.Location = New System.Drawing.Point(-1, 1)
        Me.btnCheckALOff.Name = "btnCheckALOff"
        Me.btnCheckALOff.Size = New System.Drawing.Size(98, 27)
        Me.btnCheckALOff.TabIndex = 1
        Me.btnCheckALOff.Text = "全てチェックOff"
        Me.btnCheckALOff.UseVisualStyleBackColor = False
        '
        'lstCH
        '
        Me.lstCH.FormattingEnabled = True
        Me.lstCH.HorizontalScrollbar = True
        Me.lstCH.Location = New System.Drawing.Point(1, 29)
        Me.lstCH.Name = "lstCH"
        Me.lstCH.Size = New System.Drawing.Size(351, 312)
        Me.lstCH.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Navy
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(3, 351)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 37)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "戻る"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Red
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(266, 351)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 37)
        Me.btnOK.TabIndex = 39
        Me.btnOK.Text = "登録"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'FrmCHSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(363, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "FrmCHSet"
        Me.Text = "CH有無セット"
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents btnCheckALOn As System.Windows.Forms.Button
    Friend WithEvents btnCheckALOff As System.Windows.Forms.Button
    Friend WithEvents lstCH As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
