<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Home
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Home))
        Me.aggi_b = New System.Windows.Forms.Button()
        Me.carica_cEc_b = New System.Windows.Forms.Button()
        Me.nuovo_cliente_b = New System.Windows.Forms.Button()
        Me.nuova_dieta_b = New System.Windows.Forms.Button()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Esc_BT = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.editor_BT = New System.Windows.Forms.Button()
        Me.Btn_registrazione = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Btn_Help = New System.Windows.Forms.Button()
        Me.Pannello_Admin_versione = New System.Windows.Forms.Panel()
        Me.Pannello_Admin_versione.SuspendLayout()
        Me.SuspendLayout()
        '
        'aggi_b
        '
        Me.aggi_b.BackgroundImage = My.Resources.Resources.fondotasti_vuoto
        Me.aggi_b.FlatAppearance.BorderSize = 3
        Me.aggi_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.aggi_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aggi_b.ForeColor = System.Drawing.Color.Transparent
        Me.aggi_b.Location = New System.Drawing.Point(617, 351)
        Me.aggi_b.Name = "aggi_b"
        Me.aggi_b.Size = New System.Drawing.Size(103, 29)
        Me.aggi_b.TabIndex = 10
        Me.aggi_b.Text = "&Informazioni..."
        Me.aggi_b.UseVisualStyleBackColor = True
        '
        'carica_cEc_b
        '
        Me.carica_cEc_b.BackgroundImage = CType(resources.GetObject("carica_cEc_b.BackgroundImage"), System.Drawing.Image)
        Me.carica_cEc_b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.carica_cEc_b.FlatAppearance.BorderSize = 3
        Me.carica_cEc_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.carica_cEc_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carica_cEc_b.ForeColor = System.Drawing.Color.White
        Me.carica_cEc_b.Location = New System.Drawing.Point(412, 151)
        Me.carica_cEc_b.Name = "carica_cEc_b"
        Me.carica_cEc_b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.carica_cEc_b.Size = New System.Drawing.Size(308, 55)
        Me.carica_cEc_b.TabIndex = 3
        Me.carica_cEc_b.Text = "&Cerca e Carica"
        Me.carica_cEc_b.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.carica_cEc_b.UseVisualStyleBackColor = True
        '
        'nuovo_cliente_b
        '
        Me.nuovo_cliente_b.BackgroundImage = CType(resources.GetObject("nuovo_cliente_b.BackgroundImage"), System.Drawing.Image)
        Me.nuovo_cliente_b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nuovo_cliente_b.FlatAppearance.BorderSize = 3
        Me.nuovo_cliente_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.nuovo_cliente_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nuovo_cliente_b.ForeColor = System.Drawing.Color.White
        Me.nuovo_cliente_b.Location = New System.Drawing.Point(412, 91)
        Me.nuovo_cliente_b.Name = "nuovo_cliente_b"
        Me.nuovo_cliente_b.Size = New System.Drawing.Size(308, 55)
        Me.nuovo_cliente_b.TabIndex = 2
        Me.nuovo_cliente_b.Text = "&Nuovo Cliente"
        Me.nuovo_cliente_b.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.nuovo_cliente_b.UseVisualStyleBackColor = True
        '
        'nuova_dieta_b
        '
        Me.nuova_dieta_b.BackColor = System.Drawing.Color.Green
        Me.nuova_dieta_b.BackgroundImage = CType(resources.GetObject("nuova_dieta_b.BackgroundImage"), System.Drawing.Image)
        Me.nuova_dieta_b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nuova_dieta_b.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.nuova_dieta_b.FlatAppearance.BorderSize = 6
        Me.nuova_dieta_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.nuova_dieta_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nuova_dieta_b.ForeColor = System.Drawing.Color.White
        Me.nuova_dieta_b.Location = New System.Drawing.Point(412, 31)
        Me.nuova_dieta_b.Name = "nuova_dieta_b"
        Me.nuova_dieta_b.Size = New System.Drawing.Size(308, 55)
        Me.nuova_dieta_b.TabIndex = 1
        Me.nuova_dieta_b.Text = "Nuova &Dieta"
        Me.nuova_dieta_b.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.nuova_dieta_b.UseVisualStyleBackColor = False
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InfoToolStripMenuItem.Text = "info"
        '
        'Esc_BT
        '
        Me.Esc_BT.BackgroundImage = CType(resources.GetObject("Esc_BT.BackgroundImage"), System.Drawing.Image)
        Me.Esc_BT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Esc_BT.FlatAppearance.BorderSize = 3
        Me.Esc_BT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Esc_BT.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Esc_BT.ForeColor = System.Drawing.Color.White
        Me.Esc_BT.Location = New System.Drawing.Point(412, 281)
        Me.Esc_BT.Name = "Esc_BT"
        Me.Esc_BT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Esc_BT.Size = New System.Drawing.Size(308, 55)
        Me.Esc_BT.TabIndex = 12
        Me.Esc_BT.Text = "&Esci"
        Me.Esc_BT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Esc_BT.UseVisualStyleBackColor = True
        '
        'editor_BT
        '
        Me.editor_BT.BackgroundImage = CType(resources.GetObject("editor_BT.BackgroundImage"), System.Drawing.Image)
        Me.editor_BT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.editor_BT.FlatAppearance.BorderSize = 3
        Me.editor_BT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.editor_BT.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editor_BT.ForeColor = System.Drawing.Color.White
        Me.editor_BT.Location = New System.Drawing.Point(412, 211)
        Me.editor_BT.Name = "editor_BT"
        Me.editor_BT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editor_BT.Size = New System.Drawing.Size(308, 55)
        Me.editor_BT.TabIndex = 13
        Me.editor_BT.Text = "Editor &Alimenti"
        Me.editor_BT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.editor_BT.UseVisualStyleBackColor = True
        '
        'Btn_registrazione
        '
        Me.Btn_registrazione.BackgroundImage = My.Resources.Resources.fondotasti_vuoto
        Me.Btn_registrazione.FlatAppearance.BorderSize = 3
        Me.Btn_registrazione.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_registrazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_registrazione.ForeColor = System.Drawing.Color.Transparent
        Me.Btn_registrazione.Location = New System.Drawing.Point(497, 350)
        Me.Btn_registrazione.Name = "Btn_registrazione"
        Me.Btn_registrazione.Size = New System.Drawing.Size(114, 30)
        Me.Btn_registrazione.TabIndex = 15
        Me.Btn_registrazione.Text = "&Registrazione"
        Me.Btn_registrazione.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Location = New System.Drawing.Point(37, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 27)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.ForeColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(71, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 27)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.ForeColor = System.Drawing.Color.Transparent
        Me.Button3.Location = New System.Drawing.Point(105, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(28, 27)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ControlText
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.ForeColor = System.Drawing.Color.Transparent
        Me.Button4.Location = New System.Drawing.Point(3, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(28, 27)
        Me.Button4.TabIndex = 20
        Me.Button4.Text = "0"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Btn_Help
        '
        Me.Btn_Help.BackgroundImage = My.Resources.Resources.fondotasti_vuoto
        Me.Btn_Help.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Btn_Help.ForeColor = System.Drawing.Color.Transparent
        Me.Btn_Help.Location = New System.Drawing.Point(412, 350)
        Me.Btn_Help.Name = "Btn_Help"
        Me.Btn_Help.Size = New System.Drawing.Size(79, 29)
        Me.Btn_Help.TabIndex = 21
        Me.Btn_Help.Text = "&Help"
        Me.Btn_Help.UseVisualStyleBackColor = True
        '
        'Pannello_Admin_versione
        '
        Me.Pannello_Admin_versione.Controls.Add(Me.Button4)
        Me.Pannello_Admin_versione.Controls.Add(Me.Button1)
        Me.Pannello_Admin_versione.Controls.Add(Me.Button3)
        Me.Pannello_Admin_versione.Controls.Add(Me.Button2)
        Me.Pannello_Admin_versione.Location = New System.Drawing.Point(12, 363)
        Me.Pannello_Admin_versione.Name = "Pannello_Admin_versione"
        Me.Pannello_Admin_versione.Size = New System.Drawing.Size(139, 36)
        Me.Pannello_Admin_versione.TabIndex = 22
        Me.Pannello_Admin_versione.Visible = False
        '
        'Home
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.BackgroundImage = My.Resources.Resources.petbowldiet_logo2019
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(755, 411)
        Me.Controls.Add(Me.Pannello_Admin_versione)
        Me.Controls.Add(Me.Btn_Help)
        Me.Controls.Add(Me.Btn_registrazione)
        Me.Controls.Add(Me.editor_BT)
        Me.Controls.Add(Me.Esc_BT)
        Me.Controls.Add(Me.aggi_b)
        Me.Controls.Add(Me.carica_cEc_b)
        Me.Controls.Add(Me.nuovo_cliente_b)
        Me.Controls.Add(Me.nuova_dieta_b)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Home"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pet Bowl Diet"
        Me.Pannello_Admin_versione.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents aggi_b As System.Windows.Forms.Button
    Friend WithEvents carica_cEc_b As System.Windows.Forms.Button
    Friend WithEvents nuovo_cliente_b As System.Windows.Forms.Button
    Friend WithEvents nuova_dieta_b As System.Windows.Forms.Button
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Esc_BT As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents editor_BT As System.Windows.Forms.Button
    Friend WithEvents Btn_registrazione As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Btn_Help As System.Windows.Forms.Button
    Friend WithEvents Pannello_Admin_versione As System.Windows.Forms.Panel

End Class
