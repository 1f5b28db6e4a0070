<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.rtb1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuArquivos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLocalizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtb1
        '
        Me.rtb1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb1.Location = New System.Drawing.Point(0, 24)
        Me.rtb1.Name = "rtb1"
        Me.rtb1.Size = New System.Drawing.Size(434, 311)
        Me.rtb1.TabIndex = 0
        Me.rtb1.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArquivos})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(434, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuArquivos
        '
        Me.mnuArquivos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbrir, Me.mnuLocalizar, Me.ToolStripSeparator1, Me.mnuSair})
        Me.mnuArquivos.Name = "mnuArquivos"
        Me.mnuArquivos.Size = New System.Drawing.Size(66, 20)
        Me.mnuArquivos.Text = "Arquivos"
        '
        'mnuAbrir
        '
        Me.mnuAbrir.Image = CType(resources.GetObject("mnuAbrir.Image"), System.Drawing.Image)
        Me.mnuAbrir.Name = "mnuAbrir"
        Me.mnuAbrir.Size = New System.Drawing.Size(152, 22)
        Me.mnuAbrir.Text = "Abrir"
        '
        'mnuLocalizar
        '
        Me.mnuLocalizar.Image = CType(resources.GetObject("mnuLocalizar.Image"), System.Drawing.Image)
        Me.mnuLocalizar.Name = "mnuLocalizar"
        Me.mnuLocalizar.Size = New System.Drawing.Size(152, 22)
        Me.mnuLocalizar.Text = "Localizar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'mnuSair
        '
        Me.mnuSair.Image = CType(resources.GetObject("mnuSair.Image"), System.Drawing.Image)
        Me.mnuSair.Name = "mnuSair"
        Me.mnuSair.Size = New System.Drawing.Size(152, 22)
        Me.mnuSair.Text = "Sair"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 335)
        Me.Controls.Add(Me.rtb1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Localizando e destacando textos "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtb1 As System.Windows.Forms.RichTextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuArquivos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLocalizar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSair As System.Windows.Forms.ToolStripMenuItem

End Class
