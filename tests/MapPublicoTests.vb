' The login window as the program makes it, with stubs/ first on PATH and the drives that the net
' stand-in maps kept in a temporary folder.
Public Class MapPublicoTests
    Implements IDisposable

    ''' <summary>
    ''' Root is four folders above the one the test assembly runs from, and both the stubs folder
    ''' and the Publico share path are built under it.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Private Shared ReadOnly Publico As String = Path.Combine(Root, "stubs", "shares", "fileserver.example", "Publico")
    ''' <summary>
    ''' Each test instance gets its own random folder name, and nothing here creates it, so it
    ''' exists only once something records a mapping in it.
    ''' </summary>
    Private ReadOnly drives As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private form As MapPublico

    Shared Sub New()
        ' Putting stubs ahead of the existing PATH, once per process, means a program started by
        ' name is found in stubs before any system copy.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Public Sub New()
        ' The variable must be set before Open builds the form, so that whatever records mappings
        ' writes into this test's folder.
        Environment.SetEnvironmentVariable("NET_DRIVES", drives)
        Open()
    End Sub

    Private Sub Open()
        form = New MapPublico()
        form.Show()
    End Sub

    ''' <summary>
    ''' Only the form's direct Controls are searched, so a name that is not found, or a control
    ''' inside a container, gives Nothing.
    ''' </summary>
    Private Function Field(name As String) As Control
        Return form.Controls(name)
    End Function

    Private Sub Fill(user As String, pass As String)
        Field("txtUser").Text = user
        Field("txtPass").Text = pass
    End Sub

    ''' <summary>
    ''' OnKeyPress is protected, so it is called through reflection to run the KeyPress handlers as
    ''' if the key were typed; Handled on the returned args shows whether the key was refused.
    ''' </summary>
    Private Shared Function Press(control As Control, key As Char) As KeyPressEventArgs
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
        Return e
    End Function

    ''' <summary>
    ''' The folder holds one file per drive letter, here "P:", with the share path on its first line
    ''' and the account on its second.
    ''' </summary>
    Private Function Mapped() As String()
        Return File.ReadAllLines(Path.Combine(drives, "P:"))
    End Function

    <Fact>
    Public Sub Program_StartsAndKeepsItsWindowOpen()
        Using program = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "publicofiap.exe")) With {.UseShellExecute = False})
            ' WaitForExit returning False means the program was still running after three seconds.
            Assert.False(program.WaitForExit(3000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub Window_IsBuiltWithItsIconAndControls()
        Assert.NotNull(form.Icon)
        Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
        Assert.Equal("PÚBLICO NORTERO", Field("Label3").Text)
        Assert.Equal({"USUÁRIO", "SENHA", "CANCELAR", "CONECTAR"}, {Field("Label1").Text, Field("Label2").Text, Field("btnCancel").Text, Field("btnConect").Text})
        Assert.Equal("*"c, CType(Field("txtPass"), TextBox).PasswordChar)
    End Sub

    <Fact>
    Public Sub Cancelar_ClosesTheWindow()
        CType(Field("btnCancel"), Button).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub UserField_TakesLettersDigitsBackspaceAndPeriodOnly()
        ' ChrW(Keys.Back) is character 8; the failure message gives the code because that key does
        ' not print.
        For Each key In "aZ7." & ChrW(Keys.Back)
            Assert.False(Press(Field("txtUser"), key).Handled, "refused " & AscW(key))
        Next
        For Each key In "- "
            Assert.True(Press(Field("txtUser"), key).Handled, "took " & AscW(key))
        Next
    End Sub

    <Fact>
    Public Sub Conectar_WithAnEmptyField_ShowsTheMessageAndStartsNothing()
        Fill("maria.silva", "")
        Dim boxes As New List(Of Form)
        ' PerformClick blocks while the message box is shown, so this timer on the same thread
        ' ticks inside the box's message loop and closes every open form except the login window.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   boxes.AddRange(Application.OpenForms.Cast(Of Form)().Where(Function(open) open IsNot form))
                                   boxes.ForEach(Sub(box) box.Close())
                               End Sub
        timer.Start()
        CType(Field("btnConect"), Button).PerformClick()
        timer.Dispose()
        Assert.NotEmpty(boxes)
        Assert.False(form.IsDisposed)
        ' The pause lets anything started by the click finish; a missing folder then shows that no
        ' mapping was recorded.
        Threading.Thread.Sleep(500)
        Assert.False(Directory.Exists(drives))
    End Sub

    <Fact>
    Public Sub Conectar_MapsPToPublicoWithTheAccountAndClosesTheWindow()
        Fill("maria.silva", "senha secreta")
        CType(Field("btnConect"), Button).PerformClick()
        Assert.True(form.IsDisposed)
        ' The account is "dominio" joined directly to the user name, so "maria.silva" becomes
        ' "dominiomaria.silva".
        Assert.Equal({Publico, "dominiomaria.silva"}, Mapped())
    End Sub

    <Theory>
    <InlineData("txtUser")>
    <InlineData("txtPass")>
    Public Sub Enter_InEitherField_Connects(name As String)
        Fill("maria.silva", "senha secreta")
        Press(Field(name), ChrW(Keys.Enter))
        Assert.True(form.IsDisposed)
        Assert.Equal({Publico, "dominiomaria.silva"}, Mapped())
    End Sub

    <Fact>
    Public Sub Conectar_AsAnotherUser_ReplacesTheFirstMapping()
        Fill("ana", "um")
        CType(Field("btnConect"), Button).PerformClick()
        ' The first window closed after connecting, so a new one is opened, and its mapping
        ' overwrites the P: file so only bruno remains.
        Open()
        Fill("bruno", "dois")
        CType(Field("btnConect"), Button).PerformClick()
        Assert.Equal({Publico, "dominiobruno"}, Mapped())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The pause comes before the recursive delete of the test's folder, which happens only if
        ' a mapping created it.
        Threading.Thread.Sleep(300)
        If Directory.Exists(drives) Then Directory.Delete(drives, True)
    End Sub
End Class
