<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sis_nota
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sis_nota))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtsobre = New System.Windows.Forms.ListBox()
        Me.SuspendLayout
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1.Location = New System.Drawing.Point(298, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Fechar"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'txtsobre
        '
        Me.txtsobre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtsobre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtsobre.FormattingEnabled = true
        Me.txtsobre.ItemHeight = 16
        Me.txtsobre.Location = New System.Drawing.Point(3, 2)
        Me.txtsobre.Name = "txtsobre"
        Me.txtsobre.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.txtsobre.Size = New System.Drawing.Size(663, 324)
        Me.txtsobre.TabIndex = 3
        '
        'sis_nota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(669, 384)
        Me.Controls.Add(Me.txtsobre)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimizeBox = false
        Me.Name = "sis_nota"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "#"
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtsobre As System.Windows.Forms.ListBox
End Class
