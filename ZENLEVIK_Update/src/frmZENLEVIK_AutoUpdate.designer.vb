<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZENLEVIK_AutoUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZENLEVIK_AutoUpdate))
        Me.lblAnzeige = New System.Windows.Forms.Label()
        Me.picUELogo = New System.Windows.Forms.PictureBox()
        Me.btnStart = New System.Windows.Forms.Button()
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAnzeige
        '
        Me.lblAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzeige.Location = New System.Drawing.Point(53, 165)
        Me.lblAnzeige.Name = "lblAnzeige"
        Me.lblAnzeige.Size = New System.Drawing.Size(486, 60)
        Me.lblAnzeige.TabIndex = 0
        Me.lblAnzeige.Text = "Klicken Sie ""Start"", um den Updatevorgang zu starten."
        Me.lblAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picUELogo
        '
        Me.picUELogo.Image = CType(resources.GetObject("picUELogo.Image"), System.Drawing.Image)
        Me.picUELogo.Location = New System.Drawing.Point(221, 39)
        Me.picUELogo.Name = "picUELogo"
        Me.picUELogo.Size = New System.Drawing.Size(150, 95)
        Me.picUELogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picUELogo.TabIndex = 1
        Me.picUELogo.TabStop = False
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(221, 254)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(150, 27)
        Me.btnStart.TabIndex = 2
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'frmZENLEVIK_AutoUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.picUELogo)
        Me.Controls.Add(Me.lblAnzeige)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmZENLEVIK_AutoUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZENLEVIK_Update   -   Musterfirma GmbH & Co. KG"
        CType(Me.picUELogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAnzeige As System.Windows.Forms.Label
    Friend WithEvents picUELogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnStart As System.Windows.Forms.Button

End Class
