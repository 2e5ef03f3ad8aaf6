<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMasClient
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdSubmit = New System.Windows.Forms.Button()
        Me.lstClient = New System.Windows.Forms.ListBox()
        Me.CmdDelete = New System.Windows.Forms.Button()
        Me.txtClientNo = New System.Windows.Forms.TextBox()
        Me.lblGno = New System.Windows.Forms.Label()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdSubmit
        '
        Me.CmdSubmit.BackColor = System.Drawing.Color.Red
        Me.CmdSubmit.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdSubmit.ForeColor = System.Drawing.Color.White
        Me.CmdSubmit.Location = New System.Drawing.Point(456, 98)
        Me.CmdSubmit.Name = "CmdSubmit"
        Me.CmdSubmit.Size = New System.Drawing.Size(133, 36)
        Me.CmdSubmit.TabIndex = 2
        Me.CmdSubmit.Text = "登録"
        Me.CmdSubmit.UseVisualStyleBackColor = False
        '
        'lstClient
        '
        Me.lstClient.FormattingEnabled = True
        Me.lstClient.ItemHeight = 12
        Me.lstClient.Location = New System.Drawing.Point(14, 317)
        Me.lstClient.Name = "lstClient"
        Me.lstClient.Size = New System.Drawing.Size(369, 244)
        Me.lstClient.TabIndex = 2
        '
        'CmdDelete
        '
        Me.CmdDelete.Location = New System.Drawing.Point(296, 288)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(87, 19)
        Me.CmdDelete.TabIndex = 3
        Me.CmdDelete.Text = "削除"
        Me.CmdDelete.UseVisualStyleBackColor = True
        '
        'txtClientNo
        '
        Me.txtClientNo.Location = New System.Drawing.Point(89, 292)
        Me.txtClientNo.Name = "txtClientNo"
        Me.txtClientNo.Size = New System.Drawing.Size(200, 19)
        Me.txtClientNo.TabIndex = 4
        '
        'lblGno
        '
        Me.lblGno.AutoSize = True
        Me.lblGno.Location = New System.Drawing.Point(15, 295)
        Me.lblGno.Name = "lblGno"
        Me.lblGno.Size = New System.Drawing.Size(71, 12)
        Me.lblGno.TabIndex = 6
        Me.lblGno.Text = "ロケーションNo"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.Blue
        Me.CmdExit.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.White
        Me.CmdExit.Location = New System.Drawing.Point(0, 98)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(133, 36)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.Text = "戻る"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.lbl01)
        Me.pnlMain.Controls.Add(Me.txtClientName)
        Me.pnlMain.Location = New System.Drawing.Point(1, 3)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(587, 94)
        Me.pnlMain.TabIndex = 7
        '
        'lbl01
        '
        Me.lbl01.AutoSize = True
        Me.lbl01.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.ForeColor = System.Drawing.Color.White
        Me.lbl01.Location = New System.Drawing.Point(7, 29)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(185, 24)
        Me.lbl01.TabIndex = 5
        Me.lbl01.Text = "ロケーション名"
        '
        'txtClientName
        '
        Me.txtClientName.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtClientName.Location = New System.Drawing.Point(230, 29)
        Me.txtClientName.MaxLength = 64
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(343, 28)
        Me.txtClientName.TabIndex = 4
        '
        'FrmMasClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 134)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.lblGno)
        Me.Controls.Add(Me.txtClientNo)
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.lstClient)
        Me.Controls.Add(Me.CmdSubmit)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMasClient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ロケーション名設定(メインロケーション)"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdSubmit As System.Windows.Forms.Button
    Friend WithEvents lstClient As System.Windows.Forms.ListBox
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents txtClientNo As System.Windows.Forms.TextBox
    Friend WithEvents lblGno As System.Windows.Forms.Label
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
End Class
