<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnBaseInfSet = New System.Windows.Forms.Button
        Me.btnCHSet = New System.Windows.Forms.Button
        Me.btnONDOCHSet = New System.Windows.Forms.Button
        Me.btnMasClient = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnBaseInfSet
        '
        Me.btnBaseInfSet.BackColor = System.Drawing.Color.Navy
        Me.btnBaseInfSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBaseInfSet.ForeColor = System.Drawing.Color.White
        Me.btnBaseInfSet.Location = New System.Drawing.Point(12, 12)
        Me.btnBaseInfSet.Name = "btnBaseInfSet"
        Me.btnBaseInfSet.Size = New System.Drawing.Size(360, 45)
        Me.btnBaseInfSet.TabIndex = 0
        Me.btnBaseInfSet.Text = "基本設定"
        Me.btnBaseInfSet.UseVisualStyleBackColor = False
        '
        'btnCHSet
        '
        Me.btnCHSet.BackColor = System.Drawing.Color.Navy
        Me.btnCHSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCHSet.ForeColor = System.Drawing.Color.White
        Me.btnCHSet.Location = New System.Drawing.Point(12, 63)
        Me.btnCHSet.Name = "btnCHSet"
        Me.btnCHSet.Size = New System.Drawing.Size(360, 45)
        Me.btnCHSet.TabIndex = 1
        Me.btnCHSet.Text = "子機有無セット"
        Me.btnCHSet.UseVisualStyleBackColor = False
        '
        'btnONDOCHSet
        '
        Me.btnONDOCHSet.BackColor = System.Drawing.Color.Navy
        Me.btnONDOCHSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnONDOCHSet.ForeColor = System.Drawing.Color.White
        Me.btnONDOCHSet.Location = New System.Drawing.Point(12, 114)
        Me.btnONDOCHSet.Name = "btnONDOCHSet"
        Me.btnONDOCHSet.Size = New System.Drawing.Size(360, 45)
        Me.btnONDOCHSet.TabIndex = 2
        Me.btnONDOCHSet.Text = "温度子機有無セット"
        Me.btnONDOCHSet.UseVisualStyleBackColor = False
        '
        'btnMasClient
        '
        Me.btnMasClient.BackColor = System.Drawing.Color.Navy
        Me.btnMasClient.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMasClient.ForeColor = System.Drawing.Color.White
        Me.btnMasClient.Location = New System.Drawing.Point(12, 165)
        Me.btnMasClient.Name = "btnMasClient"
        Me.btnMasClient.Size = New System.Drawing.Size(360, 45)
        Me.btnMasClient.TabIndex = 3
        Me.btnMasClient.Text = "ロケーション名設定"
        Me.btnMasClient.UseVisualStyleBackColor = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 222)
        Me.Controls.Add(Me.btnBaseInfSet)
        Me.Controls.Add(Me.btnCHSet)
        Me.Controls.Add(Me.btnONDOCHSet)
        Me.Controls.Add(Me.btnMasClient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "メインメニュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBaseInfSet As System.Windows.Forms.Button
    Friend WithEvents btnCHSet As System.Windows.Forms.Button
    Friend WithEvents btnONDOCHSet As System.Windows.Forms.Button
    Friend WithEvents btnMasClient As System.Windows.Forms.Button

End Class
