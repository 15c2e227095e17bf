Public Class MainForm
    Inherits Form

    ' The slide image of each pattern, mapped as Edit maps its RadioButtons.
    Private ReadOnly slides() As Image = {My.Resources.Resources.スライド１, My.Resources.Resources.スライド１Ｂ,
                                          My.Resources.Resources.スライド１Ｇ, My.Resources.Resources.スライド中Ｒ}

    Public Sub New()
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        For i As Integer = 0 To UBound(CmdRec)
            Dim entry As New Button With {.Tag = i, .Size = New Size(200, 72), .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler entry.Click, AddressOf Entry_Click
            AddHandler entry.MouseUp, AddressOf Entry_MouseUp
            ShowEntry(entry)
            panel.Controls.Add(entry)
        Next
        Me.Controls.Add(panel)
        Me.ClientSize = New Size(420, 320)
        Me.Text = "SlideLauncherTouch"
    End Sub

    ' Shows the entry's title, and the slide of its pattern; one outside 0 to 3 shows pattern 0, as in Edit.
    Private Sub ShowEntry(ByVal entry As Button)
        Dim cr() As String = Split(CmdRec(entry.Tag), ",")
        Dim pattern As Integer = Val(cr(4))
        entry.Text = cr(0)
        entry.Image = slides(If(pattern >= 0 AndAlso pattern <= 3, pattern, 0))
    End Sub

    ' Touching an entry starts its Path/Command; one that cannot start shows why.
    Private Sub Entry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start(Split(CmdRec(sender.Tag), ",")(1))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ' Right-click, or press and hold on a touch screen, edits the entry.
    Private Sub Entry_MouseUp(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Right Then Return
        Using dialog As New Edit
            dialog.idx = sender.Tag
            ' Mono sizes a form without ControlBox as if it had no caption; sized again once shown, the pattern choices stay in sight.
            Dim designed As Size = dialog.ClientSize
            AddHandler dialog.Load, Sub() dialog.ClientSize = designed
            dialog.ShowDialog(Me)
        End Using
        ShowEntry(sender)
    End Sub

End Class
