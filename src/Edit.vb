''' <summary>
''' Dialog that edits one comma-separated record of the shared CmdRec array at position idx, which
''' must be set before the form loads. On load it splits the record and fills the title, the command
''' and one of four radio buttons from fields 0, 1 and 4. OK rebuilds the record with fields 2 and 3
''' kept as read, and Cancel closes without writing. The text handlers strip commas, tabs and CR-LF
''' pairs so edited values cannot shift the fields.
''' </summary>
Public Class Edit

    Public idx As Integer

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Dim pattern As Integer = 0

        ' The first checked button wins; with none checked, pattern stays 0.
        Select Case True
            Case RadioButton1.Checked
                pattern = 0
            Case RadioButton2.Checked
                pattern = 1
            Case RadioButton3.Checked
                pattern = 2
            Case RadioButton4.Checked
                pattern = 3
        End Select

        Dim cr() As String = Split(CmdRec(idx), ",")

        CmdRec(idx) = txt_Title.Text & "," & txt_Command.Text & "," & cr(2) & "," & cr(3) & "," & pattern.ToString
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub txt_Title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Title.TextChanged
        ' Assigning Text here raises TextChanged again; the second pass finds nothing to strip and
        ' stops.
        If InStr(txt_Title.Text, ",") <> 0 Then
            txt_Title.Text = Replace(txt_Title.Text, ",", "")
        End If

        If InStr(txt_Title.Text, vbTab) <> 0 Then
            txt_Title.Text = Replace(txt_Title.Text, vbTab, "")
        End If

        If InStr(txt_Title.Text, vbCrLf) <> 0 Then
            txt_Title.Text = Replace(txt_Title.Text, vbCrLf, "")
        End If

    End Sub

    Private Sub Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cr() As String = Split(CmdRec(idx), ",")
        txt_Title.Text = cr(0)
        txt_Command.Text = cr(1)

        ' Field 4 is a string matched against numbers, so "2" selects RadioButton3; any other
        ' value leaves every button unchanged.
        Select Case cr(4)
            Case 0
                RadioButton1.Checked = True
            Case 1
                RadioButton2.Checked = True
            Case 2
                RadioButton3.Checked = True
            Case 3
                RadioButton4.Checked = True
        End Select

    End Sub

    Private Sub txt_Command_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Command.TextChanged

        If InStr(txt_Command.Text, ",") <> 0 Then
            txt_Command.Text = Replace(txt_Command.Text, ",", "")
        End If

        If InStr(txt_Command.Text, vbTab) <> 0 Then
            txt_Command.Text = Replace(txt_Command.Text, vbTab, "")
        End If

        If InStr(txt_Command.Text, vbCrLf) <> 0 Then
            txt_Command.Text = Replace(txt_Command.Text, vbCrLf, "")
        End If

    End Sub
End Class
