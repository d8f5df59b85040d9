''' <summary>
''' Windows form that maps drive P: to a network share using the typed user name and password, opens
''' the drive in Explorer, then closes itself. The Connect button, Enter in the user box, and Enter
''' on the form or password box each run the same sequence after checking that neither box is empty.
''' The sequence is: remove any existing P: mapping, map P: with the credentials, then launch
''' Explorer.
''' </summary>
Public Class MapPublico

    Private Sub MapPublico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUser.Width = 100
        txtUser.Height = 40
        txtPass.Width = 100
        txtPass.Height = 40


    End Sub

    ''' <summary>
    ''' Closes the form without touching the P: mapping.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnConect_Click(sender As Object, e As EventArgs) Handles btnConect.Click
        Dim user As String = txtUser.Text
        Dim pass As String = txtPass.Text
        ' If either box is empty, only the message is shown and no process is started.
        If txtUser.Text = "" Or txtPass.Text = "" Then
            MessageBox.Show("Os 2 campos devem estar preenchidos!")
        Else

            ' The delete and then the mapping finish before the next step runs.
            Using delete = Process.Start("cmd", "/c net use P: /delete /yes")
                delete.WaitForExit()
            End Using
            ' The user name is appended after the domain prefix, and the password is wrapped in
            ' quotes so a password with spaces stays one argument.
            Using map = Process.Start("net", "use P: \\fileserver.example\Publico /user:dominio\" & user & " """ & pass & """")
                map.WaitForExit()
            End Using
            ' Dispose releases only the process handle, so Explorer keeps running after the form
            ' closes.
            Process.Start("Explorer.exe", "P:").Dispose()


            Close()

        End If
    End Sub

    Public Sub txtUser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUser.KeyPress
        'letras e numeros e Delete e enter e ponto e backspace
        If Char.IsLetter(e.KeyChar) Or Char.IsNumber(e.KeyChar) Or e.KeyChar = System.Convert.ToChar(Keys.Back) Or e.KeyChar = System.Convert.ToChar(Keys.Delete) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' Enter was swallowed above, so it never enters the text, but this check still starts the
        ' mapping.
        If e.KeyChar = ChrW(Keys.Enter) Then

            If txtUser.Text = "" Or txtPass.Text = "" Then
                MessageBox.Show("Os 2 campos devem estar preenchidos!")
            Else

                Dim user As String = txtUser.Text
                Dim pass As String = txtPass.Text


                Using delete = Process.Start("cmd", "/c net use P: /delete /yes")
                    delete.WaitForExit()
                End Using
                Using map = Process.Start("net", "use P: \\fileserver.example\Publico /user:dominio\" & user & " """ & pass & """")
                    map.WaitForExit()
                End Using
                Process.Start("Explorer.exe", "P:").Dispose()

                Close()

            End If
        End If
    End Sub

    ''' <summary>
    ''' This also serves the password box, which has no character filter, so any character can be
    ''' typed there.
    ''' </summary>
    Private Sub MapPublico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, txtPass.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then

            If txtUser.Text = "" Or txtPass.Text = "" Then
                MessageBox.Show("Os 2 campos devem estar preenchidos!")
            Else

                Dim user As String = txtUser.Text
                Dim pass As String = txtPass.Text


                Using delete = Process.Start("cmd", "/c net use P: /delete /yes")
                    delete.WaitForExit()
                End Using
                Using map = Process.Start("net", "use P: \\fileserver.example\Publico /user:dominio\" & user & " """ & pass & """")
                    map.WaitForExit()
                End Using
                Process.Start("Explorer.exe", "P:").Dispose()

                Close()

            End If
        End If
    End Sub
End Class
