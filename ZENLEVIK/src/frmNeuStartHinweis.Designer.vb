<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNeuStartHinweis
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNeuStartHinweis))
    Me.lblHinweis = New System.Windows.Forms.Label()
    Me.chkHinweisAus = New System.Windows.Forms.CheckBox()
    Me.btnOK = New System.Windows.Forms.Button()
    Me.lblHinweisText = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'lblHinweis
    '
    Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHinweis.Location = New System.Drawing.Point(43, 26)
    Me.lblHinweis.Name = "lblHinweis"
    Me.lblHinweis.Size = New System.Drawing.Size(477, 16)
    Me.lblHinweis.TabIndex = 0
    Me.lblHinweis.Text = "Achtung!"
    '
    'chkHinweisAus
    '
    Me.chkHinweisAus.AutoSize = True
    Me.chkHinweisAus.Location = New System.Drawing.Point(181, 134)
    Me.chkHinweisAus.Name = "chkHinweisAus"
    Me.chkHinweisAus.Size = New System.Drawing.Size(200, 17)
    Me.chkHinweisAus.TabIndex = 1
    Me.chkHinweisAus.Text = "Diesen Hinweis nicht mehr anzeigen."
    Me.chkHinweisAus.UseVisualStyleBackColor = True
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnOK.Location = New System.Drawing.Point(221, 183)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(120, 27)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'lblHinweisText
    '
    Me.lblHinweisText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHinweisText.Location = New System.Drawing.Point(43, 46)
    Me.lblHinweisText.Name = "lblHinweisText"
    Me.lblHinweisText.Size = New System.Drawing.Size(477, 68)
    Me.lblHinweisText.TabIndex = 0
    Me.lblHinweisText.Text = resources.GetString("lblHinweisText.Text")
    '
    'frmNeuStartHinweis
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(562, 236)
    Me.ControlBox = False
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.chkHinweisAus)
    Me.Controls.Add(Me.lblHinweisText)
    Me.Controls.Add(Me.lblHinweis)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmNeuStartHinweis"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Wichtiger Hinweis!"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents lblHinweis As System.Windows.Forms.Label
  Friend WithEvents chkHinweisAus As System.Windows.Forms.CheckBox
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents lblHinweisText As System.Windows.Forms.Label
End Class
