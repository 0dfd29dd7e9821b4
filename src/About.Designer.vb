<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
    Me.LabelVersione = New System.Windows.Forms.Label()
    Me.LVersione = New System.Windows.Forms.Label()
    Me.LabelHomePage = New System.Windows.Forms.Label()
    Me.LinkLabelHome = New System.Windows.Forms.LinkLabel()
    Me.LinkLabelAtualizacoes = New System.Windows.Forms.LinkLabel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.LinkLabelAjuda = New System.Windows.Forms.LinkLabel()
    Me.LabelAjuda = New System.Windows.Forms.Label()
    Me.LinkLabelContatto = New System.Windows.Forms.LinkLabel()
    Me.LabelContatto = New System.Windows.Forms.Label()
    Me.ButtonFechar = New System.Windows.Forms.Button()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.LabelUsuario = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.LabelDataVencimento = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout
    Me.SuspendLayout
    '
    'LabelVersione
    '
    Me.LabelVersione.AutoSize = true
    Me.LabelVersione.Location = New System.Drawing.Point(58, 102)
    Me.LabelVersione.Name = "LabelVersione"
    Me.LabelVersione.Size = New System.Drawing.Size(91, 13)
    Me.LabelVersione.TabIndex = 0
    Me.LabelVersione.Text = "Versão aplicativo:"
    '
    'LVersione
    '
    Me.LVersione.AutoSize = true
    Me.LVersione.ForeColor = System.Drawing.Color.Blue
    Me.LVersione.Location = New System.Drawing.Point(164, 102)
    Me.LVersione.Name = "LVersione"
    Me.LVersione.Size = New System.Drawing.Size(45, 13)
    Me.LVersione.TabIndex = 1
    Me.LVersione.Text = "Lversao"
    '
    'LabelHomePage
    '
    Me.LabelHomePage.AutoSize = true
    Me.LabelHomePage.Location = New System.Drawing.Point(58, 128)
    Me.LabelHomePage.Name = "LabelHomePage"
    Me.LabelHomePage.Size = New System.Drawing.Size(100, 13)
    Me.LabelHomePage.TabIndex = 2
    Me.LabelHomePage.Text = "Home Page do site:"
    '
    'LinkLabelHome
    '
    Me.LinkLabelHome.AutoSize = true
    Me.LinkLabelHome.Location = New System.Drawing.Point(164, 128)
    Me.LinkLabelHome.Name = "LinkLabelHome"
    Me.LinkLabelHome.Size = New System.Drawing.Size(101, 13)
    Me.LinkLabelHome.TabIndex = 3
    Me.LinkLabelHome.TabStop = true
    Me.LinkLabelHome.Text = "www.telmetec.com"
    '
    'LinkLabelAtualizacoes
    '
    Me.LinkLabelAtualizacoes.AutoSize = true
    Me.LinkLabelAtualizacoes.Location = New System.Drawing.Point(164, 206)
    Me.LinkLabelAtualizacoes.Name = "LinkLabelAtualizacoes"
    Me.LinkLabelAtualizacoes.Size = New System.Drawing.Size(165, 13)
    Me.LinkLabelAtualizacoes.TabIndex = 9
    Me.LinkLabelAtualizacoes.TabStop = true
    Me.LinkLabelAtualizacoes.Text = "www.telmetec.com/atualizações"
    '
    'Label1
    '
    Me.Label1.AutoSize = true
    Me.Label1.Location = New System.Drawing.Point(58, 206)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(70, 13)
    Me.Label1.TabIndex = 8
    Me.Label1.Text = "Atualizações:"
    '
    'LinkLabelAjuda
    '
    Me.LinkLabelAjuda.AutoSize = true
    Me.LinkLabelAjuda.Location = New System.Drawing.Point(164, 180)
    Me.LinkLabelAjuda.Name = "LinkLabelAjuda"
    Me.LinkLabelAjuda.Size = New System.Drawing.Size(132, 13)
    Me.LinkLabelAjuda.TabIndex = 7
    Me.LinkLabelAjuda.TabStop = true
    Me.LinkLabelAjuda.Text = "www.telmetec.com/ajuda"
    '
    'LabelAjuda
    '
    Me.LabelAjuda.AutoSize = true
    Me.LabelAjuda.Location = New System.Drawing.Point(58, 180)
    Me.LabelAjuda.Name = "LabelAjuda"
    Me.LabelAjuda.Size = New System.Drawing.Size(91, 13)
    Me.LabelAjuda.TabIndex = 6
    Me.LabelAjuda.Text = "Ajuda TelriLix:"
    '
    'LinkLabelContatto
    '
    Me.LinkLabelContatto.AutoSize = true
    Me.LinkLabelContatto.Location = New System.Drawing.Point(164, 154)
    Me.LinkLabelContatto.Name = "LinkLabelContatto"
    Me.LinkLabelContatto.Size = New System.Drawing.Size(142, 13)
    Me.LinkLabelContatto.TabIndex = 5
    Me.LinkLabelContatto.TabStop = true
    Me.LinkLabelContatto.Text = "www.telmetec.com/contato"
    '
    'LabelContatto
    '
    Me.LabelContatto.AutoSize = true
    Me.LabelContatto.Location = New System.Drawing.Point(58, 154)
    Me.LabelContatto.Name = "LabelContatto"
    Me.LabelContatto.Size = New System.Drawing.Size(97, 13)
    Me.LabelContatto.TabIndex = 4
    Me.LabelContatto.Text = "Página de contato:"
    '
    'ButtonFechar
    '
    Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.ButtonFechar.Location = New System.Drawing.Point(354, 97)
    Me.ButtonFechar.Name = "ButtonFechar"
    Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
    Me.ButtonFechar.TabIndex = 6
    Me.ButtonFechar.Text = "Fechar"
    Me.ButtonFechar.UseVisualStyleBackColor = true
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Lavender
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.LabelUsuario)
    Me.Panel1.Controls.Add(Me.Label4)
    Me.Panel1.Controls.Add(Me.LabelDataVencimento)
    Me.Panel1.Controls.Add(Me.Label3)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Controls.Add(Me.LinkLabelAtualizacoes)
    Me.Panel1.Controls.Add(Me.Label1)
    Me.Panel1.Controls.Add(Me.LVersione)
    Me.Panel1.Controls.Add(Me.LinkLabelAjuda)
    Me.Panel1.Controls.Add(Me.LinkLabelHome)
    Me.Panel1.Controls.Add(Me.LabelAjuda)
    Me.Panel1.Controls.Add(Me.LabelVersione)
    Me.Panel1.Controls.Add(Me.LinkLabelContatto)
    Me.Panel1.Controls.Add(Me.LabelHomePage)
    Me.Panel1.Controls.Add(Me.LabelContatto)
    Me.Panel1.Location = New System.Drawing.Point(12, 137)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(417, 241)
    Me.Panel1.TabIndex = 7
    '
    'Label2
    '
    Me.Label2.AutoSize = true
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label2.Location = New System.Drawing.Point(16, 16)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(233, 13)
    Me.Label2.TabIndex = 10
    Me.Label2.Text = "Sobre o gerador de números TelriLix"
    '
    'LabelUsuario
    '
    Me.LabelUsuario.AutoSize = true
    Me.LabelUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.LabelUsuario.ForeColor = System.Drawing.Color.Tomato
    Me.LabelUsuario.Location = New System.Drawing.Point(284, 49)
    Me.LabelUsuario.Name = "LabelUsuario"
    Me.LabelUsuario.Size = New System.Drawing.Size(35, 13)
    Me.LabelUsuario.TabIndex = 18
    Me.LabelUsuario.Text = "teste"
    '
    'Label4
    '
    Me.Label4.AutoSize = true
    Me.Label4.Location = New System.Drawing.Point(222, 49)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(43, 13)
    Me.Label4.TabIndex = 17
    Me.Label4.Text = "Usuário"
    '
    'LabelDataVencimento
    '
    Me.LabelDataVencimento.AutoSize = true
    Me.LabelDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.LabelDataVencimento.ForeColor = System.Drawing.Color.Tomato
    Me.LabelDataVencimento.Location = New System.Drawing.Point(284, 72)
    Me.LabelDataVencimento.Name = "LabelDataVencimento"
    Me.LabelDataVencimento.Size = New System.Drawing.Size(35, 13)
    Me.LabelDataVencimento.TabIndex = 16
    Me.LabelDataVencimento.Text = "teste"
    '
    'Label3
    '
    Me.Label3.AutoSize = true
    Me.Label3.Location = New System.Drawing.Point(96, 72)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(169, 13)
    Me.Label3.TabIndex = 15
    Me.Label3.Text = "Data do vencimento da assinatura"
    '
    'About
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImage = Global.TelriLix.My.Resources.Resources.Ponte1
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.CancelButton = Me.ButtonFechar
    Me.ClientSize = New System.Drawing.Size(441, 390)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.ButtonFechar)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    Me.MaximizeBox = false
    Me.MinimizeBox = false
    Me.Name = "About"
    Me.ShowInTaskbar = false
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "TelriLix"
    Me.Panel1.ResumeLayout(false)
    Me.Panel1.PerformLayout
    Me.ResumeLayout(false)

End Sub

    Friend WithEvents LabelVersione As System.Windows.Forms.Label
    Friend WithEvents LVersione As System.Windows.Forms.Label
    Friend WithEvents LabelHomePage As System.Windows.Forms.Label
    Friend WithEvents LinkLabelHome As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelContatto As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelContatto As System.Windows.Forms.Label
    Friend WithEvents LinkLabelAjuda As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelAjuda As System.Windows.Forms.Label
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents LinkLabelAtualizacoes As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelUsuario As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelDataVencimento As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
