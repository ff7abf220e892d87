' Loads the configuration file Config_CcSoftPhone.xml from the application's startup folder into a
' form, lets the user edit thirteen values, and writes them back to the same elements under
' datos/spinfo. Form1_Load fills eleven text boxes and two Si/No combo boxes, and Aplicar_Click
' copies every control's text into the matching element and saves. Key handlers on each field show
' a warning when the field is blank on Enter or Tab. On a blank Enter the field keeps focus; on a
' blank Tab focus moves back along a fixed chain of fields. Limpiar clears the controls, and
' Finalizar closes the form without saving.
Imports System.Xml
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class Form1

    ''' <summary>
    ''' Each of these fields gets the current text of its box whenever a key handler for that box
    ''' runs. Aplicar_Click and Form1_Load read and write the controls directly, so these fields do
    ''' not take part in loading or saving.
    ''' </summary>
    Dim sipdevice As String
    Dim sippass As String
    Dim sipserver As String
    Dim sipport As String
    Dim bdserver As String
    Dim bdnombre As String
    Dim bduser As String
    Dim bdpass As String
    Dim tablagente As String
    Dim tablasig As String
    Dim transfasis As String
    Dim bdreason As String
    Dim usaael As String


    ''' <summary>
    ''' PreviewKeyDown fires before the key is processed, so the text read here does not yet include
    ''' the key being pressed. Only a blank box with Enter or Tab triggers the warning; other keys
    ''' and non-blank text do nothing. This is the first field in the chain, so a blank Tab sends
    ''' focus to Button3 (Finalizar).
    ''' </summary>
    Private Sub sipDevBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles sipDevBox.PreviewKeyDown
        sipdevice = sipDevBox.Text
        If e.KeyCode = Keys.Enter And sipdevice = "" Then
            MessageBoxEx.Show("El Nombre del Dispositivo SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipDevBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And sipdevice = "" Then
            MessageBoxEx.Show("El Nombre del Dispositivo SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Button3.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as sipDevBox_PreviewKeyDown. A blank box on Tab sends focus back to sipDevBox.
    ''' </summary>
    Private Sub sipPassbox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles sipPassbox.PreviewKeyDown
        sippass = sipPassbox.Text
        If e.KeyCode = Keys.Enter And sippass = "" Then
            MessageBoxEx.Show("El Password Dispositivo SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipPassbox.Focus()
        ElseIf e.KeyCode = Keys.Tab And sippass = "" Then
            MessageBoxEx.Show("El Password Dispositivo SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipDevBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every PreviewKeyDown handler below follows this pattern, and a blank Tab always sends focus
    ''' to the field before it. The full chain runs usaAelBox, TextBoxReason, tablaAsigBox,
    ''' tablaAgentBox, bdPassBox, bdUserBox, bdNameBox, bdSvrBox, sipPortBox, sipSvrBox, sipPassbox,
    ''' sipDevBox, Button3.
    ''' </summary>
    Private Sub sipSvrBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles sipSvrBox.PreviewKeyDown
        sipserver = sipSvrBox.Text
        If e.KeyCode = Keys.Enter And sipserver = "" Then
            MessageBoxEx.Show("La Dirección del Servidor SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipSvrBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And sipserver = "" Then
            MessageBoxEx.Show("La Dirección del Servidor SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipPassbox.Focus()
        End If

    End Sub
    Private Sub sipPortBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles sipPortBox.PreviewKeyDown
        sipport = sipPortBox.Text
        If e.KeyCode = Keys.Enter And sipport = "" Then
            MessageBoxEx.Show("El Puerto del Servidor SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipPortBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And sipport = "" Then
            MessageBoxEx.Show("El Puerto del Servidor SIP No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipSvrBox.Focus()
        End If
    End Sub

    Private Sub bdSvrBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles bdSvrBox.PreviewKeyDown
        bdserver = bdSvrBox.Text
        If e.KeyCode = Keys.Enter And bdserver = "" Then
            MessageBoxEx.Show("El Servidor de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdSvrBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And bdserver = "" Then
            MessageBoxEx.Show("El Servidor de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            sipPortBox.Focus()
        End If
    End Sub

    Private Sub bdNameBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles bdNameBox.PreviewKeyDown
        bdnombre = bdNameBox.Text
        If e.KeyCode = Keys.Enter And bdnombre = "" Then
            MessageBoxEx.Show("El Nombre de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdNameBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And bdnombre = "" Then
            MessageBoxEx.Show("El Nombre de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdSvrBox.Focus()
        End If
    End Sub

    Private Sub bdUserBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles bdUserBox.PreviewKeyDown
        bduser = bdUserBox.Text
        If e.KeyCode = Keys.Enter And bduser = "" Then
            MessageBoxEx.Show("El Usuario de la Bases de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdUserBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And bduser = "" Then
            MessageBoxEx.Show("El Usuario de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdNameBox.Focus()
        End If
    End Sub

    Private Sub bdPassBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles bdPassBox.PreviewKeyDown
        bdpass = bdPassBox.Text
        If e.KeyCode = Keys.Enter And bdpass = "" Then
            MessageBoxEx.Show("El Password de la Bases de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdPassBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And bdpass = "" Then
            MessageBoxEx.Show("El Password de la Base de Datos No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdUserBox.Focus()
        End If
    End Sub

    Private Sub tablaAgentBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles tablaAgentBox.PreviewKeyDown
        tablagente = tablaAgentBox.Text
        If e.KeyCode = Keys.Enter And tablagente = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Agentes No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tablaAgentBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And tablagente = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Agentes No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bdPassBox.Focus()
        End If
    End Sub

    Private Sub tablaAsigBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles tablaAsigBox.PreviewKeyDown
        tablasig = tablaAsigBox.Text
        If e.KeyCode = Keys.Enter And tablasig = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Asignación de Agentes No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tablaAsigBox.Focus()
        ElseIf e.KeyCode = Keys.Tab And tablasig = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Asignación de Agentes No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tablaAgentBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' TextBoxReason is saved to the razones element but comes after tablaAsigBox in the chain. A
    ''' blank Tab here therefore returns focus to tablaAsigBox.
    ''' </summary>
    Private Sub TextBoxReason_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TextBoxReason.PreviewKeyDown
        bdreason = TextBoxReason.Text
        If e.KeyCode = Keys.Enter And bdreason = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Razones No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBoxReason.Focus()
        ElseIf e.KeyCode = Keys.Tab And bdreason = "" Then
            MessageBoxEx.Show("El Nombre de la Tabla de Razones No Puede Estar en Blanco", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tablaAsigBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This handler uses KeyDown rather than PreviewKeyDown, and its Else branch covers every other
    ''' case. Any key that is not a blank Enter or Tab moves focus to TransfBox. For example,
    ''' pressing Down with "Si" shown, or Enter with "No" shown, both jump to TransfBox.
    ''' </summary>
    Private Sub usaAelBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles usaAelBox.KeyDown
        usaael = usaAelBox.Text
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) And usaael = "" Then
            MessageBoxEx.Show("Debe Escoger SI / NO", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' This line separates the two warning cases. A blank Enter keeps focus on this box,
            ' and a blank Tab goes back to TextBoxReason.
            If e.KeyCode = Keys.Enter Then usaAelBox.Focus() Else TextBoxReason.Focus()

        Else : TransfBox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same rule as usaAelBox_KeyDown. Any non-warning key moves focus to Button1 (Aplicar),
    ''' and a blank box on Tab goes back to usaAelBox.
    ''' </summary>
    Private Sub TransfBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TransfBox.KeyDown
        transfasis = TransfBox.Text
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) And transfasis = "" Then
            MessageBoxEx.Show("Debe Escoger SI / NO", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If e.KeyCode = Keys.Enter Then TransfBox.Focus() Else usaAelBox.Focus()
        Else : Button1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Updates the existing file in place rather than building a new one, so the file must already
    ''' exist with all thirteen elements. SelectSingleNode returns Nothing for a missing path, and
    ''' setting InnerText on Nothing then throws before anything is saved. Blank boxes are not
    ''' blocked here, because the key handlers only warn. A blank box is written as an empty
    ''' element.
    ''' </summary>
    Private Sub Aplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim bdnombreNode As XmlNode
        Dim razonesNode As XmlNode
        Dim bdpassNode As XmlNode
        Dim bdserverNode As XmlNode
        Dim bduserNode As XmlNode
        Dim sipdevNode As XmlNode
        Dim sippassNode As XmlNode
        Dim sipportNode As XmlNode
        Dim sipserverNode As XmlNode
        Dim tablaagenteNode As XmlNode
        Dim tablaasignaNode As XmlNode
        Dim tranfasistidaNode As XmlNode
        Dim aelodpNode As XmlNode
        Dim doc As XmlDocument = New XmlDocument
        ' With no resolver, Load does not fetch external resources such as a referenced DTD. The
        ' file is read only from the local path.
        doc.XmlResolver = Nothing
        doc.Load(Application.StartupPath & "\" & "Config_CcSoftPhone.xml")
        ' These paths are relative to the document node, so each one selects the first matching
        ' spinfo element under the root datos element. If the file has several spinfo elements,
        ' only the first one is changed.
        sipdevNode = doc.SelectSingleNode("datos/spinfo/sipdev")
        sippassNode = doc.SelectSingleNode("datos/spinfo/sippass")
        sipserverNode = doc.SelectSingleNode("datos/spinfo/sipserver")
        sipportNode = doc.SelectSingleNode("datos/spinfo/sipport")
        bdserverNode = doc.SelectSingleNode("datos/spinfo/bdserver")
        bdnombreNode = doc.SelectSingleNode("datos/spinfo/bdnombre")
        bduserNode = doc.SelectSingleNode("datos/spinfo/bduser")
        bdpassNode = doc.SelectSingleNode("datos/spinfo/bdpass")
        tablaagenteNode = doc.SelectSingleNode("datos/spinfo/tablaagente")
        tablaasignaNode = doc.SelectSingleNode("datos/spinfo/tablaasigna")
        razonesNode = doc.SelectSingleNode("datos/spinfo/razones")
        tranfasistidaNode = doc.SelectSingleNode("datos/spinfo/tranfasistida")
        aelodpNode = doc.SelectSingleNode("datos/spinfo/aelodp")

        sipdevNode.InnerText = sipDevBox.Text
        sippassNode.InnerText = sipPassbox.Text
        sipserverNode.InnerText = sipSvrBox.Text
        sipportNode.InnerText = sipPortBox.Text
        bdserverNode.InnerText = bdSvrBox.Text
        bdnombreNode.InnerText = bdNameBox.Text
        bduserNode.InnerText = bdUserBox.Text
        bdpassNode.InnerText = bdPassBox.Text
        razonesNode.InnerText = TextBoxReason.Text
        tablaagenteNode.InnerText = tablaAgentBox.Text
        tablaasignaNode.InnerText = tablaAsigBox.Text
        ' The combo boxes are saved as whatever text they show. Form1_Load treats any value other
        ' than the exact "Si" as "No", so typed text such as "si" comes back as "No" on the next
        ' load.
        tranfasistidaNode.InnerText = TransfBox.Text
        aelodpNode.InnerText = usaAelBox.Text
        ' Save rewrites the whole file with the updated nodes. It needs write access to the
        ' startup folder, and it throws if that is denied, in which case the success message below
        ' is not shown.
        doc.Save(Application.StartupPath & "\" & "Config_CcSoftPhone.xml")

        doc = Nothing

        MessageBoxEx.Show("Archivo de Configuración Creado Correctamente", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    ''' <summary>
    ''' Clears only the controls, and the file is not touched until Aplicar is clicked. The combo
    ''' boxes also end up with empty text, so the Si/No handlers will warn on Enter or Tab.
    ''' </summary>
    Private Sub Limpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sipDevBox.Text = ""
        sipPassbox.Text = ""
        sipSvrBox.Text = ""
        sipPortBox.Text = ""
        bdSvrBox.Text = ""
        bdNameBox.Text = ""
        bdUserBox.Text = ""
        bdPassBox.Text = ""
        tablaAgentBox.Text = ""
        tablaAsigBox.Text = ""
        TextBoxReason.Text = ""
        TransfBox.Text = ""
        usaAelBox.Text = ""
    End Sub

    ''' <summary>
    ''' Ends the form without writing anything, so edits made since the last Aplicar are lost.
    ''' </summary>
    Private Sub Finalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The context menus are attached before the file is read, so they exist even when loading
    ''' stops early. Load throws if the file is missing or is not well-formed XML. As in
    ''' Aplicar_Click, every element must exist, because each InnerText read on a missing node
    ''' throws.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddContextMenu()
        AddContextMenu2()

        Dim doc As XmlDocument = New XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(Application.StartupPath & "\" & "Config_CcSoftPhone.xml")
        Dim bdnombreNode As XmlNode
        Dim razonesNode As XmlNode
        Dim bdpassNode As XmlNode
        Dim bdserverNode As XmlNode
        Dim bduserNode As XmlNode
        Dim sipdevNode As XmlNode
        Dim sippassNode As XmlNode
        Dim sipportNode As XmlNode
        Dim sipserverNode As XmlNode
        Dim tablaagenteNode As XmlNode
        Dim tablaasignaNode As XmlNode
        Dim tranfasistidaNode As XmlNode
        Dim aelodpNode As XmlNode

        ' If there is no root element, the method returns early. The boxes keep their designer
        ' values and the file is not saved again.
        If doc.DocumentElement Is Nothing Then
            Exit Sub
        End If

        sipdevNode = doc.SelectSingleNode("datos/spinfo/sipdev")
        sippassNode = doc.SelectSingleNode("datos/spinfo/sippass")
        sipserverNode = doc.SelectSingleNode("datos/spinfo/sipserver")
        sipportNode = doc.SelectSingleNode("datos/spinfo/sipport")
        bdserverNode = doc.SelectSingleNode("datos/spinfo/bdserver")
        bdnombreNode = doc.SelectSingleNode("datos/spinfo/bdnombre")
        bduserNode = doc.SelectSingleNode("datos/spinfo/bduser")
        bdpassNode = doc.SelectSingleNode("datos/spinfo/bdpass")
        tablaagenteNode = doc.SelectSingleNode("datos/spinfo/tablaagente")
        tablaasignaNode = doc.SelectSingleNode("datos/spinfo/tablaasigna")
        razonesNode = doc.SelectSingleNode("datos/spinfo/razones")
        tranfasistidaNode = doc.SelectSingleNode("datos/spinfo/tranfasistida")
        aelodpNode = doc.SelectSingleNode("datos/spinfo/aelodp")

        sipDevBox.Text = sipdevNode.InnerText
        sipPassbox.Text = sippassNode.InnerText
        sipSvrBox.Text = sipserverNode.InnerText
        sipPortBox.Text = sipportNode.InnerText
        bdSvrBox.Text = bdserverNode.InnerText
        bdNameBox.Text = bdnombreNode.InnerText
        bdUserBox.Text = bduserNode.InnerText
        bdPassBox.Text = bdpassNode.InnerText
        TextBoxReason.Text = razonesNode.InnerText
        tablaAgentBox.Text = tablaagenteNode.InnerText
        tablaAsigBox.Text = tablaasignaNode.InnerText
        ' Items must hold at least two entries, or Items(1) or Items(0) throws. The index picks
        ' the entry rather than copying the file text, so the box always shows one of the list's
        ' own values.
        TransfBox.Text = TransfBox.Items(If(tranfasistidaNode.InnerText = "Si", 1, 0))
        ' Both comparisons are exact and case-sensitive against Items(1) = "Si". For example, "si",
        ' "SI" or an empty element all show Items(0) = "No".
        If aelodpNode.InnerText = "Si" Then
            usaAelBox.Text = usaAelBox.Items(1)
        Else
            usaAelBox.Text = usaAelBox.Items(0)
        End If


        ' Nothing in doc was changed after loading, so this rewrites the same content. It still
        ' needs write access to the startup folder each time the form opens.
        doc.Save(Application.StartupPath & "\" & "Config_CcSoftPhone.xml")
        doc = Nothing

    End Sub

    ''' <summary>
    ''' Assigning ContextMenu replaces the text box's built-in edit menu. With this menu, sipSvrBox
    ''' offers only Copy.
    ''' </summary>
    Private Sub AddContextMenu()

        Dim ctextm As ContextMenu = New ContextMenu
        Dim item As MenuItem = New MenuItem("Copy")
        AddHandler item.Click, AddressOf menuItem2Copy_Click
        ctextm.MenuItems.Add(item)
        Me.sipSvrBox.ContextMenu = ctextm

    End Sub

    ''' <summary>
    ''' Assigning ContextMenu here gives bdSvrBox a menu with only Paste. Together with
    ''' AddContextMenu, this lets a server address be copied from the SIP box into the database box.
    ''' </summary>
    Private Sub AddContextMenu2()

        Dim ctextm As ContextMenu = New ContextMenu
        Dim item2 As MenuItem = New MenuItem("Paste")
        AddHandler item2.Click, AddressOf menuItem3Paste_Click
        ctextm.MenuItems.Add(item2)
        Me.bdSvrBox.ContextMenu = ctextm

    End Sub
    ''' <summary>
    ''' The handler takes no parameters; VB's relaxed delegate conversion lets AddressOf bind it to
    ''' the MenuItem Click event anyway. Copy puts only the selected text of sipSvrBox on the
    ''' clipboard. With no selection, the clipboard is not changed.
    ''' </summary>
    Private Sub menuItem2Copy_Click()

        Me.sipSvrBox.Copy()

    End Sub
    ''' <summary>
    ''' Paste replaces the current selection in bdSvrBox with the clipboard text, or inserts it at
    ''' the caret when nothing is selected.
    ''' </summary>
    Private Sub menuItem3Paste_Click()

        Me.bdSvrBox.Paste()

    End Sub
End Class
