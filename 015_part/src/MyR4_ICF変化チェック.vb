''' <summary>
''' Three picture boxes work as a single-choice selector whose value is the string "1", "2", "3" or
''' "" for no choice. A box counts as chosen when it has no border and a white background; the
''' others get a 3D border and gray. Clicking a box that is not chosen chooses it alone and raises
''' _MyChanged. Clicking the chosen box clears it without raising the event. Data2Screen and
''' Screen2Data convert between the string and the box states.
''' </summary>
Public Class MyR4_ICF変化チェック

    Public Event _MyChanged As _MyChangedEventHandler
    Public Delegate Sub _MyChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)


    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click, PictureBox2.Click, PictureBox1.Click
        Dim send_pb As PictureBox = CType(sender, PictureBox)

        If send_pb.BorderStyle = BorderStyle.None Then
            send_pb.BorderStyle = BorderStyle.Fixed3D
            send_pb.BackColor = Color.Gray
        Else
            Call SetControl(send_pb)
            RaiseEvent _MyChanged(sender, e)
        End If

    End Sub
    ''' <summary>
    ''' Passing Nothing matches no box, so every box is shown as not chosen.
    ''' </summary>
    Private Sub SetControl(ByVal send_pb As PictureBox)
        Dim pb_ary(2) As PictureBox

        pb_ary(0) = PictureBox1
        pb_ary(1) = PictureBox2
        pb_ary(2) = PictureBox3

        For Each pb As PictureBox In pb_ary
            If send_pb Is pb Then
                pb.BorderStyle = BorderStyle.None
                pb.BackColor = Color.White
            Else
                pb.BorderStyle = BorderStyle.Fixed3D
                pb.BackColor = Color.Gray
            End If
        Next
    End Sub

    Public Sub Data2Screen(ByVal n As String)
        Select Case n
            Case "1"
                Call SetControl(PictureBox1)
            Case "2"
                Call SetControl(PictureBox2)
            Case "3"
                Call SetControl(PictureBox3)

            ' Any value other than "1" to "3", including "", clears all three boxes.
            Case Else
                Call SetControl(Nothing)
        End Select
    End Sub

    Public Function Screen2Data() As String
        Dim pb_ary(2) As PictureBox
        pb_ary(0) = PictureBox1
        pb_ary(1) = PictureBox2
        pb_ary(2) = PictureBox3

        For Each pb As PictureBox In pb_ary
            ' The first box in the array without a border wins, and its Name selects the string to
            ' return.
            If pb.BorderStyle = BorderStyle.None Then
                Select Case pb.Name
                    Case PictureBox1.Name
                        Return "1"
                    Case PictureBox2.Name
                        Return "2"
                    Case PictureBox3.Name
                        Return "3"
                End Select
            End If
        Next
        Return ""
    End Function
End Class
