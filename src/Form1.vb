Public Class Form1
    ''' <summary>
    ''' Writes an autorun file from the three fields. Icon and label lines are added only when their
    ''' field is non-empty, so there are four branches that differ only in the text written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim saveFile As New SaveFileDialog()

        ' Only an exactly empty field is refused; a field holding just spaces passes and gets
        ' written as typed.
        If TextBox1.Text = "" Then
            MsgBox("You must fill in the field Program File!", MsgBoxStyle.Critical)
        Else

            'Nothing file is inserted
            If TextBox2.Text = "" Then
                'icon and label is not inserted
                If TextBox3.Text = "" Then

                    With saveFile
                        .Filter = "Autorun File (*.inf)|*.inf"
                        ' With DefaultExt "inf", the suggested name is saved as autorun.inf.
                        .FileName = "autorun"
                        .DefaultExt = "inf"
                        .FilterIndex = 1
                        .InitialDirectory = "D:\"
                        .OverwritePrompt = True
                        .Title = "AutorRun Maker - Save"

                        ' vbOK has the same value as DialogResult.OK; on cancel, nothing is
                        ' written.
                        If saveFile.ShowDialog() = vbOK Then
                            ' False means an existing file is replaced rather than appended to.
                            ' OverwritePrompt has already asked the user.
                            Dim file As New System.IO.StreamWriter(.FileName, False)
                            ' With "setup.exe", the file is "[autorun]" then "open=setup.exe",
                            ' with no trailing newline.
                            file.Write("[autorun]" + vbCrLf + "open=" + TextBox1.Text)
                            file.Close()
                            file = Nothing
                        End If
                    End With
                    'end - icon and label not inserted
                Else
                    With saveFile
                        .Filter = "Autorun File (*.inf)|*.inf"
                        .FileName = "autorun"
                        .DefaultExt = "inf"
                        .FilterIndex = 1
                        .InitialDirectory = "D:\"
                        .OverwritePrompt = True
                        .Title = "AutorRun Maker - Save"

                        If saveFile.ShowDialog() = vbOK Then
                            Dim file As New System.IO.StreamWriter(.FileName, False)
                            file.Write("[autorun]" + vbCrLf + "open=" + TextBox1.Text + vbCrLf + "label=" + TextBox3.Text)
                            file.Close()
                            file = Nothing
                        End If
                    End With
                    'end - label is inserted
                End If
                'end nothing file is inserted
            ElseIf TextBox3.Text = "" Then
                'without label, but with icon file inserted

                With saveFile
                    .Filter = "Autorun File (*.inf)|*.inf"
                    .FileName = "autorun"
                    .DefaultExt = "inf"
                    .FilterIndex = 1
                    .InitialDirectory = "D:\"
                    .OverwritePrompt = True
                    .Title = "AutorRun Maker - Save"

                    If saveFile.ShowDialog() = vbOK Then
                        Dim file As New System.IO.StreamWriter(.FileName, False)
                        file.Write("[autorun]" + vbCrLf + "open=" + TextBox1.Text + vbCrLf + "icon=" + TextBox2.Text)
                        file.Close()
                        file = Nothing
                    End If
                End With
                'end - with icon inserted
            Else
                'all file is inserted

                With saveFile
                    .Filter = "Autorun File (*.inf)|*.inf"
                    .FileName = "autorun"
                    .DefaultExt = "inf"
                    .FilterIndex = 1
                    .InitialDirectory = "D:\"
                    .OverwritePrompt = True
                    .Title = "AutorRun Maker - Save"

                    If saveFile.ShowDialog() = vbOK Then
                        Dim file As New System.IO.StreamWriter(.FileName, False)
                        ' Keys always come in the order open, icon, label, one per line.
                        file.Write("[autorun]" + vbCrLf + "open=" + TextBox1.Text + vbCrLf + "icon=" + TextBox2.Text + vbCrLf + "label=" + TextBox3.Text)
                        file.Close()
                        file = Nothing
                    End If
                End With
                'end all file is inserted

            End If
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
