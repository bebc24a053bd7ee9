' Drives Form1 as a user does: the save dialog and the message boxes are modal forms, answered
' from a timer that runs inside their message loop.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(folder, True)
    End Sub

    ' Fills the three fields, presses Generate, types saveAs into the save dialog and presses Save
    ' (Cancel when saveAs is Nothing), and presses OK on each message box. Returns what came up:
    ' the dialog's title, and each message box's kind and text.
    Private Function Generate(program As String, icon As String, label As String, saveAs As String) As List(Of String)
        Dim form As New Form1()
        form.Show()
        form.Controls("TextBox1").Text = program
        form.Controls("TextBox2").Text = icon
        form.Controls("TextBox3").Text = label
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If shown Is form OrElse Not shown.Enabled OrElse Not answered.Add(shown) Then Continue For
                    Dim buttons = shown.Controls.OfType(Of Button)()
                    Dim text = shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If text IsNot Nothing Then
                        seen.Add(shown.GetType().GetField("alert_type", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(shown).ToString() & ": " & text.GetValue(shown).ToString())
                        Click(buttons, "OK")
                    Else
                        seen.Add(shown.Text)
                        If saveAs Is Nothing Then
                            Click(buttons, "Cancel")
                        Else
                            shown.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = saveAs
                            Click(buttons, "Save")
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        CType(form.Controls("Button1"), Button).PerformClick()
        timer.Stop()
        form.Close()
        Return seen
    End Function

    ' Posts the click, so that a form it opens (the overwrite prompt) is answered on a later tick.
    Private Shared Sub Click(buttons As IEnumerable(Of Button), text As String)
        Dim button = buttons.First(Function(b) b.Text = text)
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindow()
        Using form As New Form1()
            form.Show()
            Assert.Equal("AutoCD Builder", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal({"Program File", "CD Drive Icon", "Drive Label", "", "", "", "Generate"},
                         {"Label1", "Label2", "Label3", "TextBox1", "TextBox2", "TextBox3", "Button1"}.Select(Function(name) form.Controls(name).Text))
        End Using
    End Sub

    ' Icon and label lines come only when their field is filled; the suggested name gets ".inf";
    ' an existing file is replaced after the overwrite prompt.
    <Theory>
    <InlineData("setup.exe", "", "", "[autorun]|open=setup.exe")>
    <InlineData("setup.exe", "", "My CD", "[autorun]|open=setup.exe|label=My CD")>
    <InlineData("setup.exe", "cd.ico", "", "[autorun]|open=setup.exe|icon=cd.ico")>
    <InlineData("setup.exe", "cd.ico", "My CD", "[autorun]|open=setup.exe|icon=cd.ico|label=My CD")>
    Public Sub GenerateSavesTheAutorunFile(program As String, icon As String, label As String, expected As String)
        Dim path = IO.Path.Combine(folder, "autorun.inf")
        IO.File.WriteAllText(path, "an older and longer autorun file that is replaced whole")

        Dim seen = Generate(program, icon, label, IO.Path.Combine(folder, "autorun"))

        Assert.Equal({"AutorRun Maker - Save", "Warning: """ & path & """ already exists. Do you want to overwrite it?"}, seen)
        Assert.Equal(expected.Replace("|", vbCrLf), IO.File.ReadAllText(path))
    End Sub

    <Fact>
    Public Sub EmptyProgramFileIsRefusedWithNoSaveDialog()
        Dim seen = Generate("", "cd.ico", "My CD", IO.Path.Combine(folder, "autorun.inf"))

        Assert.Equal({"Error: You must fill in the field Program File!"}, seen)
        Assert.Empty(IO.Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub CancelInTheSaveDialogWritesNothing()
        Dim seen = Generate("setup.exe", "cd.ico", "My CD", Nothing)

        Assert.Equal({"AutorRun Maker - Save"}, seen)
        Assert.Empty(IO.Directory.GetFiles(folder))
    End Sub
End Class
