<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprachWahl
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSprachWahl))
        Me.rdb_de = New System.Windows.Forms.RadioButton()
        Me.rdb_en = New System.Windows.Forms.RadioButton()
        Me.rdb_fr = New System.Windows.Forms.RadioButton()
        Me.rdb_es = New System.Windows.Forms.RadioButton()
        Me.rdb_it = New System.Windows.Forms.RadioButton()
        Me.rdb_zh = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'rdb_de
        '
        Me.rdb_de.Image = CType(resources.GetObject("rdb_de.Image"), System.Drawing.Image)
        Me.rdb_de.Location = New System.Drawing.Point(36, 43)
        Me.rdb_de.Name = "rdb_de"
        Me.rdb_de.Size = New System.Drawing.Size(59, 28)
        Me.rdb_de.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_de, "Deutsch")
        Me.rdb_de.UseVisualStyleBackColor = True
        '
        'rdb_en
        '
        Me.rdb_en.Image = CType(resources.GetObject("rdb_en.Image"), System.Drawing.Image)
        Me.rdb_en.Location = New System.Drawing.Point(101, 43)
        Me.rdb_en.Name = "rdb_en"
        Me.rdb_en.Size = New System.Drawing.Size(59, 28)
        Me.rdb_en.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_en, "English")
        Me.rdb_en.UseVisualStyleBackColor = True
        '
        'rdb_fr
        '
        Me.rdb_fr.Image = CType(resources.GetObject("rdb_fr.Image"), System.Drawing.Image)
        Me.rdb_fr.Location = New System.Drawing.Point(166, 43)
        Me.rdb_fr.Name = "rdb_fr"
        Me.rdb_fr.Size = New System.Drawing.Size(59, 28)
        Me.rdb_fr.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_fr, "Francais")
        Me.rdb_fr.UseVisualStyleBackColor = True
        '
        'rdb_es
        '
        Me.rdb_es.Image = CType(resources.GetObject("rdb_es.Image"), System.Drawing.Image)
        Me.rdb_es.Location = New System.Drawing.Point(231, 43)
        Me.rdb_es.Name = "rdb_es"
        Me.rdb_es.Size = New System.Drawing.Size(59, 28)
        Me.rdb_es.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_es, "Espanol")
        Me.rdb_es.UseVisualStyleBackColor = True
        '
        'rdb_it
        '
        Me.rdb_it.Enabled = False
        Me.rdb_it.Image = CType(resources.GetObject("rdb_it.Image"), System.Drawing.Image)
        Me.rdb_it.Location = New System.Drawing.Point(296, 43)
        Me.rdb_it.Name = "rdb_it"
        Me.rdb_it.Size = New System.Drawing.Size(59, 28)
        Me.rdb_it.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_it, "Italiano")
        Me.rdb_it.UseVisualStyleBackColor = True
        '
        'rdb_zh
        '
        Me.rdb_zh.Enabled = False
        Me.rdb_zh.Image = CType(resources.GetObject("rdb_zh.Image"), System.Drawing.Image)
        Me.rdb_zh.Location = New System.Drawing.Point(361, 43)
        Me.rdb_zh.Name = "rdb_zh"
        Me.rdb_zh.Size = New System.Drawing.Size(59, 28)
        Me.rdb_zh.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.rdb_zh, "Chinese")
        Me.rdb_zh.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(168, 108)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(120, 27)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmSprachWahl
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(456, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdb_zh)
        Me.Controls.Add(Me.rdb_it)
        Me.Controls.Add(Me.rdb_es)
        Me.Controls.Add(Me.rdb_fr)
        Me.Controls.Add(Me.rdb_en)
        Me.Controls.Add(Me.rdb_de)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSprachWahl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sprachauswahl"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdb_de As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_en As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_fr As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_es As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_it As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_zh As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
