''' <summary>
''' Tests the Adcontrol.splitcontainer form by showing it, finding its controls by name, clicking
''' buttons in code, and then checking the grid and the SplitContainer. Each test creates and
''' disposes its own form, so no state carries over from one test to the next. The expected rows
''' assume the stud data holds exactly three students.
''' </summary>
Public Class splitcontainerTest

    ''' <summary>
    ''' Find searches nested containers as well, because of True. Index (0) throws when no control
    ''' has the name, so a renamed control makes the test fail here.
    ''' </summary>
    Private Shared Function Control(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub StartFillsStudHidesTheGridAndCollapsesPanel1()
        Using form As New Adcontrol.splitcontainer()
            form.Show()
            Dim grid = CType(Control(form, "DataGridView1"), DataGridView)
            ' After Show the grid is expected to be filled with all three rows even while it is
            ' still hidden.
            Assert.Equal(3, grid.Rows.Count)
            Assert.False(grid.Visible)
            Assert.True(CType(Control(form, "SplitContainer1"), Global.System.Windows.Forms.SplitContainer).Panel1Collapsed)
        End Using
    End Sub

    ''' <summary>
    ''' The first click expands Panel1, which starts collapsed, and the second collapses it again,
    ''' so the button toggles Panel1Collapsed on each press.
    ''' </summary>
    <Fact>
    Public Sub HideShowFlipsPanel1()
        Using form As New Adcontrol.splitcontainer()
            form.Show()
            Dim split = CType(Control(form, "SplitContainer1"), Global.System.Windows.Forms.SplitContainer)
            Dim hideShow = CType(Control(form, "btnHideShow"), Button)
            hideShow.PerformClick()
            Assert.False(split.Panel1Collapsed)
            hideShow.PerformClick()
            Assert.True(split.Panel1Collapsed)
        End Using
    End Sub

    <Fact>
    Public Sub StudentShowsTheGridWithTheRowsFromStudentDB()
        Using form As New Adcontrol.splitcontainer()
            form.Show()
            CType(Control(form, "btnHideShow"), Button).PerformClick()
            CType(Control(form, "btnStud"), Button).PerformClick()
            Dim grid = CType(Control(form, "DataGridView1"), DataGridView)
            Assert.True(grid.Visible)
            ' Assert.Equal compares the two sequences item by item, so the grid rows must be in
            ' this exact order.
            Assert.Equal({"Asha", "Ravi", "Meera"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells("StudNameDataGridViewTextBoxColumn").Value)))
        End Using
    End Sub

End Class
