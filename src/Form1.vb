' Keeps a student table in a SQLite file named test.db in the application's startup folder, using
' one form with a grid and text boxes. Every database action calls conn() to reopen the shared
' SQLConn, runs one command against the stud table, then calls Button5_Click to rebuild the grid
' from a full select. Double-clicking a grid row copies its six cells into the text boxes, and
' editing depends on that: txt_id must hold the hidden ID before an update can run. Delete reads
' the ID straight from the selected row instead.
Imports System
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SQLite

Public Class Form1
    Dim con_str As String
    Dim start_path As String
    '--------------------------------
    Dim connection As String = con_str
    ''' <summary>
    ''' One connection shared by every handler. conn() points it at the file and opens it before
    ''' each command.
    ''' </summary>
    Dim SQLConn As New SQLiteConnection()

    Private Sub conn()

        start_path = Application.StartupPath
        con_str = "Data Source= " & start_path & "\test.db;Version=3"
        ' The connection is closed first because ADO.NET connections refuse a new ConnectionString
        ' while open. This lets conn() be called any number of times.
        If SQLConn.State = ConnectionState.Open Then
            SQLConn.Close()
        End If
        SQLConn.ConnectionString = con_str
        SQLConn.Open()


    End Sub

    Private Sub grid_load()

        With grid1
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ColumnCount = 6
            ' Setting the row count back to 1 clears the rows from the previous load. The load
            ' loop then adds one row per record, so the grid always ends with one blank row. For
            ' example, 3 records give RowCount 4, with rows 0 to 2 filled and row 3 empty.
            .RowCount = 1

            .Columns(0).HeaderText = "Student Name"
            .Columns(1).HeaderText = "Student City"
            .Columns(2).HeaderText = "Student Phone"
            .Columns(3).HeaderText = "Student Course"
            .Columns(4).HeaderText = "Student Remark"
            ' Column 5 holds the record's key for Edit and Delete. It is hidden so the user never
            ' sees it.
            .Columns(5).HeaderText = "ID"


            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True

            .Columns(5).Visible = False

            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'Insert
        conn()

        Dim Com As New SQLiteCommand

        Com.Connection = SQLConn
        ' id is left out of the column list, so the key shown after the reload does not come from
        ' the form.
        Com.CommandText = "insert into stud(stud_nm,city,phone,course,remark) values(@stud_nm,@city,@phone,@course,@remark)"
        Com.Parameters.AddWithValue("@stud_nm", txt_nm.Text)
        Com.Parameters.AddWithValue("@city", txt_city.Text)
        Com.Parameters.AddWithValue("@phone", txt_phone.Text)
        Com.Parameters.AddWithValue("@course", txt_course.Text)
        Com.Parameters.AddWithValue("@remark", txt_remark.Text)
        Com.ExecuteNonQuery()

        MsgBox("Data Inserted Successfully")
        ' Reuses the Load Data handler to reopen the connection and redraw the grid with the new
        ' row.
        Button5_Click(sender, e)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Grid Style

        With grid1
            .ForeColor = Color.Blue
            .Font = New Font("Verdana", 10.5!)
            .ForeColor = Color.Black
            .DefaultCellStyle.SelectionForeColor = Color.White
            .DefaultCellStyle.SelectionBackColor = Color.RoyalBlue
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSteelBlue
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 25
            .ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 12, FontStyle.Regular)
        End With

        Button5_Click(sender, e)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click ' Load Data
        conn()

        grid_load()
        Dim Com As New SQLiteCommand

        Com.Connection = SQLConn
        Com.CommandText = "select * from stud"

        Dim dr As SQLiteDataReader
        Dim i As Integer

        ' select * fills cells by position. The grid assumes stud's first five columns are the
        ' displayed fields and the sixth is the id.
        dr = Com.ExecuteReader

        i = 0

        While dr.Read()


            ' The row count is raised before row i is filled, so index i is always one below the
            ' row count and stays valid.
            grid1.RowCount = grid1.RowCount + 1
            grid1.Rows(i).Cells(0).Value = dr(0).ToString
            grid1.Rows(i).Cells(1).Value = dr(1).ToString
            grid1.Rows(i).Cells(2).Value = dr(2).ToString
            grid1.Rows(i).Cells(3).Value = dr(3).ToString
            grid1.Rows(i).Cells(4).Value = dr(4).ToString
            grid1.Rows(i).Cells(5).Value = dr(5).ToString

            i = i + 1

        End While
        dr.Close()
        Com.Dispose()

    End Sub

    Private Sub grid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid1.CellContentClick

    End Sub

    Private Sub grid1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grid1.MouseDoubleClick
        Dim value As String

        Try
            ' SelectedRows(0) throws when no row is selected, and the catch turns that into a
            ' prompt. The trailing blank row gives Nothing here and does not throw.
            value = grid1.SelectedRows(0).Cells(0).Value

        Catch ex As Exception
            MsgBox("Please Select Student from list", MsgBoxStyle.Critical, "PelraTor")
            Exit Sub
        End Try

        txt_nm.Text = grid1.SelectedRows(0).Cells(0).Value
        txt_city.Text = grid1.SelectedRows(0).Cells(1).Value
        txt_phone.Text = grid1.SelectedRows(0).Cells(2).Value
        txt_course.Text = grid1.SelectedRows(0).Cells(3).Value
        txt_remark.Text = grid1.SelectedRows(0).Cells(4).Value
        txt_id.Text = grid1.SelectedRows(0).Cells(5).Value

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'Edit
        Dim value As String
        Try
            value = grid1.SelectedRows(0).Cells(0).Value

        Catch ex As Exception
            MsgBox("Please Double click on Student to edit", MsgBoxStyle.Critical, "PelraTor")
            Exit Sub
        End Try

        ' An empty txt_id means no row has been loaded through a double-click, so there is no id
        ' to put in the WHERE clause.
        If txt_id.Text = "" Then
            MsgBox("Please Double click on Student to edit and load data to boxes", MsgBoxStyle.Critical, "PelraTor")
        Else
            conn()

            Dim Com As New SQLiteCommand

            Com.Connection = SQLConn
            Com.CommandText = "UPDATE stud SET stud_nm=@stud_nm,city=@city,phone=@phone,course=@course,remark=@remark where id=@id"
            Com.Parameters.AddWithValue("@stud_nm", txt_nm.Text)
            Com.Parameters.AddWithValue("@city", txt_city.Text)
            Com.Parameters.AddWithValue("@phone", txt_phone.Text)
            Com.Parameters.AddWithValue("@course", txt_course.Text)
            Com.Parameters.AddWithValue("@remark", txt_remark.Text)
            Com.Parameters.AddWithValue("@id", txt_id.Text)
            Com.ExecuteNonQuery()

            MsgBox("Data Edited Successfully")
            Button5_Click(sender, e)
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click 'Delete
        Dim stud_id As Integer
        Dim msg As Integer

        Try
            ' The blank trailing row holds Nothing in column 5, and Nothing converts to 0 for an
            ' Integer. That case is caught by the check below.
            stud_id = grid1.SelectedRows(0).Cells(5).Value
        Catch ex As Exception
            MsgBox("Please select Student to Delete", MsgBoxStyle.Critical, "PelraTor")
            Exit Sub
        End Try
        If stud_id = 0 Then

            MsgBox("Please select Student to Delete", MsgBoxStyle.Critical, "PelraTor")
        Else
            msg = MsgBox("Are you sure want to Delete " & grid1.SelectedRows(0).Cells(0).Value & "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            ' MsgBox with YesNo returns MsgBoxResult.Yes or No. Only Yes goes on to delete.
            If msg = MsgBoxResult.Yes Then
                conn()

                Dim Com As New SQLiteCommand

                Com.Connection = SQLConn
                Com.CommandText = "delete from stud where id='" & stud_id & "'"
                Com.ExecuteNonQuery()

                MsgBox("Data Deleted Successfully")
                ' Refreshes the grid so the deleted student disappears. The text boxes keep their
                ' old values.
                Button5_Click(sender, e)
            End If
        End If
    End Sub
End Class
