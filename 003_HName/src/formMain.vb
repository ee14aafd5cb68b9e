''' <summary>
''' Reads a 31-character field and an 8-character map name from fixed byte positions of a binary
''' file, shows them, and writes an edited field back to the same position. Open stores the name and
''' path in status labels. Save checks those labels, so it needs a prior Open, and it writes to the
''' stored path, not the current text box.
''' </summary>
Public Class formMain

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Space-filled buffers fix the lengths, so FileGet reads exactly 31 and 8 bytes; positions
        ' are 1-based.
        Dim fileAssassinate As String = New String(" ", 31)
        Dim fileMapName As String = New String(" ", 8)
        ' Binary mode would create a missing file, so a missing path is refused first.
        If Not IO.File.Exists(txtFilePath.Text) Then
            MsgBox("Error:" & vbCrLf & "Map Not Found (" & txtFilePath.Text & ")", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If
        ' Finally closes hard-coded file number 1 even when a read fails.
        FileOpen(1, txtFilePath.Text, OpenMode.Binary)
        Try
            FileGet(1, fileAssassinate, 24668344)
            FileGet(1, fileMapName, 470)
            txtAssassinate.Text = fileAssassinate
            statusLblMapName.Text = fileMapName
        Finally
            FileClose(1)
        End Try

        statusLblMapFilePath.Text = txtFilePath.Text

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        ' Only the first 8 characters of the stored name are compared.
        If Mid(statusLblMapName.Text, 1, 8) = "(No Map)" Then

            MsgBox("Error:" & vbCrLf & "No Map Opened", MsgBoxStyle.Exclamation, "Error")

        ElseIf Mid(statusLblMapName.Text, 1, 8) = "deltatap" Then

            ' Exactly 31 characters replace the field in place, leaving no stale bytes.
            If txtAssassinate.Text.Length = 31 Then


                FileOpen(1, statusLblMapFilePath.Text, OpenMode.Binary)
                Try
                    FilePut(1, txtAssassinate.Text, 24668344)
                Finally
                    FileClose(1)
                End Try

                MsgBox("Map Saved (" & statusLblMapFilePath.Text & ")", MsgBoxStyle.Information, "Map Saved")

            Else

                MsgBox("Reason:" & vbCrLf & "Assassinate Value is Incorrect Length" & vbCrLf & "Value: (" & txtAssassinate.Text & ")(Text length of " & txtAssassinate.Text.Length & " does not equal 31)", MsgBoxStyle.Information, "Error: Unable To Save The Map")

            End If

        Else

            MsgBox("Error:" & vbCrLf & "Unable To Save Map" & vbCrLf & vbCrLf & "Reason:" & vbCrLf & "Unknown Map Name (" & Mid(statusLblMapName.Text, 1, 8) & ")" & vbCrLf & "OR" & vbCrLf & "Expected map (..." & Strings.Right(txtFilePath.Text, 15) & ") is not (..." & Strings.Right(txtFilePath.Text, 15) & ")")

        End If

    End Sub
End Class
