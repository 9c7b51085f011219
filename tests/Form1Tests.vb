''' <summary>
''' Works a real Form1 as a user does, against a fresh copy of the shipped test.db in
''' Application.StartupPath, where conn() opens it.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own Form1, its own
    ''' caption list and its own timer.
    ''' </summary>
    Private ReadOnly form As New Form1
    Private ReadOnly captions As New List(Of String)
    ''' <summary>
    ''' The timer keeps ticking while a modal message box pumps messages, so it can answer boxes the
    ''' form opens during a button click.
    ''' </summary>
    Private WithEvents answer As New Timer With {.Interval = 50}

    Public Sub New()
        Dim shipped = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "test.db")
        ' Overwriting the copy in StartupPath means each test begins from the shipped database,
        ' whatever earlier tests wrote.
        File.Copy(shipped, Path.Combine(Application.StartupPath, "test.db"), True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Stop()
        form.Dispose()
    End Sub

    ' Answers every message box with Yes and keeps its caption.
    Private Sub answer_Tick(sender As Object, e As EventArgs) Handles answer.Tick
        ' ToList takes a snapshot first, because closing a box changes Application.OpenForms
        ' during the loop.
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Any open form other than the test's Form1 is taken to be a message box.
            If box IsNot form Then
                captions.Add(box.Text)
                ' Setting DialogResult on a modal form closes it, so the blocked button handler
                ' resumes as if Yes were chosen.
                box.DialogResult = DialogResult.Yes
            End If
        Next
    End Sub

    Private Function Db(sql As String, ParamArray names As String()) As List(Of String)
        Dim rows As New List(Of String)
        Using con As New SQLiteConnection("Data Source=" & Path.Combine(Application.StartupPath, "test.db"))
            con.Open()
            Using com As New SQLiteCommand(sql, con)
                For i = 0 To names.Length - 1
                    com.Parameters.AddWithValue("@p" & i, names(i))
                Next
                Using dr = com.ExecuteReader()
                    While dr.Read()
                        rows.Add(String.Join("|", Enumerable.Range(0, dr.FieldCount).Select(Function(c) dr(c).ToString)))
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    Private Sub Seed(ParamArray names As String())
        For Each nm In names
            Db("insert into stud(stud_nm,city,phone,course,remark) values(@p0,'Pune','123','BSc','ok')", nm)
        Next
    End Sub

    Private Sub Open()
        form.Show()
        answer.Start()
    End Sub

    Private Function Grid() As List(Of String)
        ' The grid's blank new row has only empty cells, so it joins to "|||||".
        Return form.grid1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToList()
    End Function

    Private Sub SelectRow(i As Integer)
        form.grid1.CurrentCell = form.grid1.Rows(i).Cells(0)
    End Sub

    Private Sub DoubleClickSelected()
        ' OnMouseDoubleClick is protected, so reflection raises the grid's double-click as one
        ' left-button double click at (0,0).
        GetType(DataGridView).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(form.grid1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
    End Sub

    <Fact>
    Public Sub Load_ShowsStudentsOfTestDb()
        Seed("Ann", "Bob")
        Open()
        ' The sixth column numbers the rows 1 and 2 in insert order, and "|||||" is the blank new
        ' row.
        Assert.Equal({"Ann|Pune|123|BSc|ok|1", "Bob|Pune|123|BSc|ok|2", "|||||"}, Grid())

        ' Cid is added after Load, so it shows up only if Button5 reloads from the database.
        Seed("Cid")
        form.Button5.PerformClick()
        Assert.Equal({"Ann|Pune|123|BSc|ok|1", "Bob|Pune|123|BSc|ok|2", "Cid|Pune|123|BSc|ok|3", "|||||"}, Grid())
    End Sub

    <Fact>
    Public Sub Insert_AddsEachStudent()
        Open()
        For Each nm In {"Ann", "Bob"}
            form.txt_nm.Text = nm
            form.txt_city.Text = "Goa"
            form.txt_phone.Text = "456"
            form.txt_course.Text = "MSc"
            form.txt_remark.Text = "new"
            form.Button2.PerformClick()
        Next
        Dim expected = {"Ann|Goa|456|MSc|new|1", "Bob|Goa|456|MSc|new|2"}
        Assert.Equal(expected, Db("select * from stud"))
        Assert.Equal(expected.Concat({"|||||"}), Grid())
    End Sub

    <Fact>
    Public Sub Edit_UpdatesTheDoubleClickedStudentAlone()
        Seed("Ann", "Bob")
        Open()
        SelectRow(1)
        DoubleClickSelected()
        ' The double click copies the selected row, id included, into the text boxes.
        Assert.Equal({"Bob", "Pune", "123", "BSc", "ok", "2"},
                     {form.txt_nm.Text, form.txt_city.Text, form.txt_phone.Text, form.txt_course.Text, form.txt_remark.Text, form.txt_id.Text})

        form.txt_city.Text = "Goa"
        form.Button3.PerformClick()
        ' Ann keeps Pune, which shows the update touched only the double-clicked id.
        Assert.Equal({"Ann|Pune|123|BSc|ok|1", "Bob|Goa|123|BSc|ok|2"}, Db("select * from stud"))
        Assert.Equal("Goa", form.grid1.Rows(1).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectedStudentAlone()
        Seed("Ann", "Bob")
        Open()
        SelectRow(0)
        form.Button4.PerformClick()
        Assert.Equal({"Bob|Pune|123|BSc|ok|2"}, Db("select * from stud"))
        Assert.Equal({"Bob|Pune|123|BSc|ok|2", "|||||"}, Grid())
    End Sub

    <Fact>
    Public Sub EditWithoutDoubleClick_AndDeleteOfBlankRow_ChangeNothingAndWarn()
        Seed("Ann")
        Open()
        form.txt_nm.Text = "Zed"
        form.Button3.PerformClick()
        ' Button3 without a prior double click raises exactly one box with this caption.
        Assert.Equal({"PelraTor"}, captions)

        captions.Clear()
        ' With only Ann seeded, row 1 is the blank new row.
        SelectRow(1)
        form.Button4.PerformClick()
        Assert.Equal({"PelraTor"}, captions)
        ' Neither attempt changed the table.
        Assert.Equal({"Ann|Pune|123|BSc|ok|1"}, Db("select * from stud"))
    End Sub
End Class
