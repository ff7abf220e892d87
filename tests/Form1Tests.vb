''' <summary>
''' Each test opens Form1 as the program does, on a Config_CcSoftPhone.xml of its own at
''' Application.StartupPath, and works it through its controls.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Every test overwrites this one file at the program's startup folder, so the tests share it,
    ''' and each writes it fresh before opening Form1.
    ''' </summary>
    Private Shared ReadOnly ConfigPath As String = Path.Combine(Application.StartupPath, "Config_CcSoftPhone.xml")
    ''' <summary>
    ''' The order matches Boxes(). Only the last two names, tranfasistida and aelodp, hold the siNo
    ''' value instead of their own name, so the load test compares Take(11) with names and the last
    ''' two with siNo.
    ''' </summary>
    Private Shared ReadOnly Elements As String() = {"sipdev", "sippass", "sipserver", "sipport", "bdserver", "bdnombre", "bduser", "bdpass", "tablaagente", "tablaasigna", "razones", "tranfasistida", "aelodp"}
    Private form As Form1

    ''' <summary>Each element holds its own name, but the two Si/No elements hold siNo.</summary>
    Private Shared Sub WriteConfig(ByVal siNo As String, Optional ByVal omit As String = Nothing)
        ' When omit is Nothing, VB compares it as an empty string, so no name is dropped. For
        ' example, omit:="aelodp" yields twelve elements ending in
        ' <tranfasistida>No</tranfasistida>.
        Dim body = String.Concat(From name In Elements Where name <> omit
                                 Select $"<{name}>{If(name = "tranfasistida" OrElse name = "aelodp", siNo, name)}</{name}>")
        ' The whole file is replaced, with a datos root and a single spinfo child.
        File.WriteAllText(ConfigPath, "<datos><spinfo>" & body & "</spinfo></datos>")
    End Sub

    Private Sub Open(ByVal siNo As String)
        ' The file must exist before Form1 is constructed, because the load test expects the boxes
        ' to show its values as soon as the form is shown.
        WriteConfig(siNo)
        form = New Form1
        form.Show()
    End Sub

    ''' <summary>The boxes in the order of Elements.</summary>
    Private Function Boxes() As Control()
        Return {form.sipDevBox, form.sipPassbox, form.sipSvrBox, form.sipPortBox, form.bdSvrBox, form.bdNameBox, form.bdUserBox, form.bdPassBox, form.tablaAgentBox, form.tablaAsigBox, form.TextBoxReason, form.TransfBox, form.usaAelBox}
    End Function

    ''' <summary>Runs action, closes the modal message box it opens and returns its text, or Nothing.</summary>
    Private Shared Function Shown(ByVal action As Action) As String
        Dim text As String = Nothing
        ' The Tick event runs on the UI thread. It fires while the modal box's own message loop is
        ' pumping, which is what lets it find and close the box.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                ' Any open form other than Form1 counts as the message box. Until one appears, the
                ' tick just returns and the timer keeps polling.
                Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) Not TypeOf f Is Form1)
                If box Is Nothing Then Return
                ' The timer is stopped before the box closes, so only the first box is read.
                closer.Stop()
                ' Mono's message box keeps its text in this field.
                text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                box.Close()
            End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return text
    End Function

    ''' <summary>Raises the event the box's handler takes: KeyDown on a combo, PreviewKeyDown on a text box.</summary>
    Private Shared Sub Press(ByVal box As Control, ByVal key As Keys)
        If TypeOf box Is ComboBox Then
            ' The protected OnKeyDown and OnPreviewKeyDown are invoked through reflection because
            ' these events cannot be raised from outside the control.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(key)})
        Else
            GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New PreviewKeyDownEventArgs(key)})
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' form stays Nothing in the test that starts the whole application instead of calling
        ' Open.
        If form IsNot Nothing Then form.Dispose()
    End Sub

    <Fact>
    Public Sub StartOpensForm1AsTheMainWindow()
        WriteConfig("No")
        Dim main As Form = Nothing
        ' About 200 ms after Run starts its loop, the single visible form is captured and closed,
        ' which ends Run.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick,
            Sub()
                closer.Stop()
                main = Application.OpenForms.OfType(Of Form)().Single(Function(f) f.Visible)
                main.Close()
            End Sub
        closer.Start()
        ' Run blocks until its main window closes.
        Call New CcSoftPhone_Config.My.MyApplication().Run(New String() {})
        Assert.IsType(Of Form1)(main)
    End Sub

    <Fact>
    Public Sub LoadFillsTheBoxesAndAplicarWritesThemBack()
        Open("Si")
        Assert.Equal(Elements.Take(11).Concat({"Si", "Si"}), Boxes().Select(Function(b) b.Text))
        form.sipSvrBox.Text = "sip.local"
        Assert.Equal("Archivo de Configuración Creado Correctamente", Shown(AddressOf form.Button1.PerformClick))
        Assert.Contains("<sipserver>sip.local</sipserver>", File.ReadAllText(ConfigPath))
    End Sub

    <Theory, InlineData("No"), InlineData("Si")>
    Public Sub LoadShowsTheTransferenciaAsistidaOfTheFile(ByVal siNo As String)
        Open(siNo)
        Assert.Equal(siNo, form.TransfBox.Text)
    End Sub

    <Fact>
    Public Sub AplicarWithAMissingElementThrowsAndLeavesTheFile()
        Open("No")
        ' The file is rewritten after the form has loaded, so the form keeps its values but
        ' Aplicar meets a file that lacks aelodp.
        WriteConfig("No", omit:="aelodp")
        Dim before = File.ReadAllText(ConfigPath)
        form.sipSvrBox.Text = "sip.local"
        Assert.Throws(Of NullReferenceException)(AddressOf form.Button1.PerformClick)
        ' The file must be unchanged, so the exception has to come before anything is written.
        Assert.Equal(before, File.ReadAllText(ConfigPath))
    End Sub

    <Fact>
    Public Sub LimpiarEmptiesTheBoxes()
        Open("Si")
        form.Button2.PerformClick()
        Assert.All(Boxes(), Sub(b) Assert.Equal("", b.Text))
    End Sub

    <Fact>
    Public Sub FinalizarClosesTheWindow()
        Open("No")
        form.Button3.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.DoesNotContain(form, Application.OpenForms.OfType(Of Form)())
    End Sub

    <Fact>
    Public Sub BlankFieldsWarnAndMoveFocusAsTheirHandlersSay()
        Open("No")
        form.sipSvrBox.Text = ""
        Assert.Equal("La Dirección del Servidor SIP No Puede Estar en Blanco", Shown(Sub() Press(form.sipSvrBox, Keys.Tab)))
        Assert.True(form.sipPassbox.Focused)
        form.sipDevBox.Text = ""
        Assert.Equal("El Nombre del Dispositivo SIP No Puede Estar en Blanco", Shown(Sub() Press(form.sipDevBox, Keys.Enter)))
        Assert.True(form.sipDevBox.Focused)
        ' The port box still holds "sipport", not a blank value, so no box opens and Shown returns
        ' Nothing.
        Assert.Null(Shown(Sub() Press(form.sipPortBox, Keys.Enter)))
        form.usaAelBox.Text = ""
        Assert.Equal("Debe Escoger SI / NO", Shown(Sub() Press(form.usaAelBox, Keys.Enter)))
    End Sub

    <Fact>
    Public Sub CopyFromTheSipServerPastesIntoTheDatabaseServer()
        Open("No")
        form.sipSvrBox.Text = "sip.local"
        form.sipSvrBox.SelectAll()
        ' The same first menu item is used on both boxes. With the target's text selected, it must
        ' end up holding the copied server name.
        form.sipSvrBox.ContextMenu.MenuItems(0).PerformClick()
        form.bdSvrBox.SelectAll()
        form.bdSvrBox.ContextMenu.MenuItems(0).PerformClick()
        Assert.Equal("sip.local", form.bdSvrBox.Text)
    End Sub
End Class
