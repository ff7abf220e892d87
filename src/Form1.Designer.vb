<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TransfBox = New System.Windows.Forms.ComboBox()
        Me.sipDevBox = New System.Windows.Forms.TextBox()
        Me.sipPassbox = New System.Windows.Forms.TextBox()
        Me.sipPortBox = New System.Windows.Forms.TextBox()
        Me.sipSvrBox = New System.Windows.Forms.TextBox()
        Me.bdNameBox = New System.Windows.Forms.TextBox()
        Me.bdSvrBox = New System.Windows.Forms.TextBox()
        Me.bdPassBox = New System.Windows.Forms.TextBox()
        Me.bdUserBox = New System.Windows.Forms.TextBox()
        Me.tablaAsigBox = New System.Windows.Forms.TextBox()
        Me.tablaAgentBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBoxReason = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.usaAelBox = New System.Windows.Forms.ComboBox()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Dispositivo SIP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(261, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password SIP"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Servidor SIP"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(261, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 14)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Puerto SIP"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(261, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Nombre BD"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(14, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 14)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Servidor BD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(261, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 14)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Password BD"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Usuario BD"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(261, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 14)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Tabla Asig. Agente"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 204)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 14)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Tabla Agente"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(14, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(171, 14)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Desea Transferencia Asistida ?"
        '
        'TransfBox
        '
        Me.TransfBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransfBox.FormattingEnabled = True
        Me.TransfBox.Items.AddRange(New Object() {"No", "Si"})
        Me.TransfBox.Location = New System.Drawing.Point(191, 266)
        Me.TransfBox.Name = "TransfBox"
        Me.TransfBox.Size = New System.Drawing.Size(79, 22)
        Me.TransfBox.TabIndex = 13
        '
        'sipDevBox
        '
        Me.sipDevBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sipDevBox.Location = New System.Drawing.Point(125, 72)
        Me.sipDevBox.Name = "sipDevBox"
        Me.sipDevBox.Size = New System.Drawing.Size(112, 22)
        Me.sipDevBox.TabIndex = 1
        '
        'sipPassbox
        '
        Me.sipPassbox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sipPassbox.Location = New System.Drawing.Point(386, 72)
        Me.sipPassbox.Name = "sipPassbox"
        Me.sipPassbox.Size = New System.Drawing.Size(112, 22)
        Me.sipPassbox.TabIndex = 2
        '
        'sipPortBox
        '
        Me.sipPortBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sipPortBox.Location = New System.Drawing.Point(386, 104)
        Me.sipPortBox.Name = "sipPortBox"
        Me.sipPortBox.Size = New System.Drawing.Size(112, 22)
        Me.sipPortBox.TabIndex = 4
        '
        'sipSvrBox
        '
        Me.sipSvrBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sipSvrBox.Location = New System.Drawing.Point(125, 104)
        Me.sipSvrBox.Multiline = True
        Me.sipSvrBox.Name = "sipSvrBox"
        Me.sipSvrBox.Size = New System.Drawing.Size(112, 22)
        Me.sipSvrBox.TabIndex = 3
        '
        'bdNameBox
        '
        Me.bdNameBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdNameBox.Location = New System.Drawing.Point(386, 136)
        Me.bdNameBox.Name = "bdNameBox"
        Me.bdNameBox.Size = New System.Drawing.Size(112, 22)
        Me.bdNameBox.TabIndex = 6
        '
        'bdSvrBox
        '
        Me.bdSvrBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdSvrBox.Location = New System.Drawing.Point(125, 136)
        Me.bdSvrBox.Multiline = True
        Me.bdSvrBox.Name = "bdSvrBox"
        Me.bdSvrBox.Size = New System.Drawing.Size(112, 22)
        Me.bdSvrBox.TabIndex = 5
        '
        'bdPassBox
        '
        Me.bdPassBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdPassBox.Location = New System.Drawing.Point(386, 168)
        Me.bdPassBox.Name = "bdPassBox"
        Me.bdPassBox.Size = New System.Drawing.Size(112, 22)
        Me.bdPassBox.TabIndex = 8
        '
        'bdUserBox
        '
        Me.bdUserBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdUserBox.Location = New System.Drawing.Point(125, 168)
        Me.bdUserBox.Name = "bdUserBox"
        Me.bdUserBox.Size = New System.Drawing.Size(112, 22)
        Me.bdUserBox.TabIndex = 7
        '
        'tablaAsigBox
        '
        Me.tablaAsigBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tablaAsigBox.Location = New System.Drawing.Point(386, 200)
        Me.tablaAsigBox.Name = "tablaAsigBox"
        Me.tablaAsigBox.Size = New System.Drawing.Size(112, 22)
        Me.tablaAsigBox.TabIndex = 10
        '
        'tablaAgentBox
        '
        Me.tablaAgentBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tablaAgentBox.Location = New System.Drawing.Point(125, 200)
        Me.tablaAgentBox.Name = "tablaAgentBox"
        Me.tablaAgentBox.Size = New System.Drawing.Size(112, 22)
        Me.tablaAgentBox.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.7551!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(14, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(497, 56)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Complete la Siguiente Información Necesaria para Inicializar su SoftPhone"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 385)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(204, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "CopyRight 2011...Obnelin Consultores C.A."
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(16, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 24)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Aplicar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(133, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 24)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Limpiar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(250, 325)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 24)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Finalizar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBoxReason
        '
        Me.TextBoxReason.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReason.Location = New System.Drawing.Point(125, 232)
        Me.TextBoxReason.Name = "TextBoxReason"
        Me.TextBoxReason.Size = New System.Drawing.Size(112, 22)
        Me.TextBoxReason.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 14)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Tabla Razones"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.CcSoftPhone_Config.My.Resources.Resources.imagen
        Me.PictureBox1.Location = New System.Drawing.Point(398, 270)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 89)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(261, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 14)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Usa AEL"
        '
        'usaAelBox
        '
        Me.usaAelBox.Font = New System.Drawing.Font("Tahoma", 8.816326!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usaAelBox.FormattingEnabled = True
        Me.usaAelBox.Items.AddRange(New Object() {"No", "Si"})
        Me.usaAelBox.Location = New System.Drawing.Point(386, 232)
        Me.usaAelBox.Name = "usaAelBox"
        Me.usaAelBox.Size = New System.Drawing.Size(79, 22)
        Me.usaAelBox.TabIndex = 12
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 404)
        Me.Controls.Add(Me.usaAelBox)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBoxReason)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.tablaAsigBox)
        Me.Controls.Add(Me.tablaAgentBox)
        Me.Controls.Add(Me.bdPassBox)
        Me.Controls.Add(Me.bdUserBox)
        Me.Controls.Add(Me.bdNameBox)
        Me.Controls.Add(Me.bdSvrBox)
        Me.Controls.Add(Me.sipPortBox)
        Me.Controls.Add(Me.sipSvrBox)
        Me.Controls.Add(Me.sipPassbox)
        Me.Controls.Add(Me.sipDevBox)
        Me.Controls.Add(Me.TransfBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Parametros de Inicialización Cc-SoftPhone"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TransfBox As System.Windows.Forms.ComboBox
    Friend WithEvents sipDevBox As System.Windows.Forms.TextBox
    Friend WithEvents sipPassbox As System.Windows.Forms.TextBox
    Friend WithEvents sipPortBox As System.Windows.Forms.TextBox
    Friend WithEvents sipSvrBox As System.Windows.Forms.TextBox
    Friend WithEvents bdNameBox As System.Windows.Forms.TextBox
    Friend WithEvents bdSvrBox As System.Windows.Forms.TextBox
    Friend WithEvents bdPassBox As System.Windows.Forms.TextBox
    Friend WithEvents bdUserBox As System.Windows.Forms.TextBox
    Friend WithEvents tablaAsigBox As System.Windows.Forms.TextBox
    Friend WithEvents tablaAgentBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBoxReason As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents usaAelBox As System.Windows.Forms.ComboBox
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager

End Class
