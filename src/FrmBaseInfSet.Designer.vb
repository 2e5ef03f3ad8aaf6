<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBaseInfSet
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
            If disposing Then pf18.Dispose()
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.lbl11 = New System.Windows.Forms.Label
        Me.txtRIKIRITU = New System.Windows.Forms.TextBox
        Me.lbl02 = New System.Windows.Forms.Label
        Me.lbl01 = New System.Windows.Forms.Label
        Me.txtNumKOKI = New System.Windows.Forms.TextBox
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Navy
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(2, 103)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 35)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "戻る"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Red
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(352, 103)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(118, 35)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "登録"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.lbl11)
        Me.pnlMain.Controls.Add(Me.txtRIKIRITU)
        Me.pnlMain.Controls.Add(Me.lbl02)
        Me.pnlMain.Controls.Add(Me.lbl01)
        Me.pnlMain.Controls.Add(Me.txtNumKOKI)
        Me.pnlMain.Location = New System.Drawing.Point(3, 2)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(465, 100)
        Me.pnlMain.TabIndex = 0
        '
        'lbl11
        '
        Me.lbl11.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl11.Location = New System.Drawing.Point(393, 55)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(38, 27)
        Me.lbl11.TabIndex = 6
        Me.lbl11.Text = "%"
        '
        'txtRIKIRITU
        '
        Me.txtRIKIRITU.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRIKIRITU.Location = New System.Drawing.Point(288, 50)
        Me.txtRIKIRITU.Name = "txtRIKIRITU"
        Me.txtRIKIRITU.Size = New System.Drawing.Size(99, 34)
        Me.txtRIKIRITU.TabIndex = 1
        Me.txtRIKIRITU.Text = "92"
        Me.txtRIKIRITU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl02
        '
        Me.lbl02.AutoSize = True
        Me.lbl02.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl02.Location = New System.Drawing.Point(34, 55)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(70, 27)
        Me.lbl02.TabIndex = 4
        Me.lbl02.Text = "力率"
        '
        'lbl01
        '
        Me.lbl01.AutoSize = True
        Me.lbl01.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl01.Location = New System.Drawing.Point(34, 15)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(99, 27)
        Me.lbl01.TabIndex = 3
        Me.lbl01.Text = "子機数"
        '
        'txtNumKOKI
        '
        Me.txtNumKOKI.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNumKOKI.Location = New System.Drawing.Point(288, 10)
        Me.txtNumKOKI.Name = "txtNumKOKI"
        Me.txtNumKOKI.Size = New System.Drawing.Size(99, 34)
        Me.txtNumKOKI.TabIndex = 0
        Me.txtNumKOKI.Text = "10"
        Me.txtNumKOKI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FrmBaseInfSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(471, 139)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "FrmBaseInfSet"
        Me.Text = "基本設定"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents txtNumKOKI As System.Windows.Forms.TextBox
    Friend WithEvents txtRIKIRITU As System.Windows.Forms.TextBox

    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label

End Class
