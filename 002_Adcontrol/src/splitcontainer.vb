''' <summary>
''' Loads the student table at startup while hiding the grid and collapsing the split container's
''' first panel; one button then shows the grid, and the other alternates that panel between
''' collapsed and visible on each click.
''' </summary>
Public Class splitcontainer

    Private Sub btnHideShow_Click(sender As Object, e As EventArgs) Handles btnHideShow.Click
        If SplitContainer1.Panel1Collapsed Then
            SplitContainer1.Panel1Collapsed = False
        Else
            SplitContainer1.Panel1Collapsed = True
        End If

    End Sub

    Private Sub splitcontainer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StudTableAdapter.Fill(Me.StudentDBDataSet.stud)
        DataGridView1.Hide()
        SplitContainer1.Panel1Collapsed = True

    End Sub


    Private Sub btnStud_Click(sender As Object, e As EventArgs) Handles btnStud.Click
        DataGridView1.Show()
    End Sub
End Class
