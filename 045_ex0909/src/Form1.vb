''' <summary>
''' Keeps employee data as fixed-length records in a random-access file, driven by a numbered menu
''' that each click of the form shows in an input box. The click handler opens file number 1,
''' derives the record count from the file length, and dispatches to routines that append, list,
''' look up, overwrite or delete records. Every routine assumes file 1 is open and that recordnumber
''' equals the records stored. The shared recordvar is the buffer every read and write passes
''' through, and recLen fixes the slot size both for opening and for truncating the file.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ' Define an EmployeeRecord data type.
    Structure RecordType
        ''' <summary>
        ''' The fixed width pads or cuts each string to its length, so every record has one size and
        ''' record n sits at a fixed offset.
        ''' </summary>
        <VBFixedString(10)> Public EmName As String
        <VBFixedString(16)> Public Wunit As String
        Public Age As Short
        Public Salary As Short
    End Structure
    Dim recordvar As RecordType
    ''' <summary>
    ''' recLen must match the record length passed to FileOpen and used by SetLength, or slots stop
    ''' lining up.
    ''' </summary>
    Dim recLen As Integer = Len(recordvar) ' Set record length.
    Dim recordnumber As Long

    'The sub program File_Write
    Public Sub File_Write()
        Dim flag As Char
        While True
            recordvar.EmName = InputBox("职工姓名：")
            recordvar.Wunit = InputBox("所在单位：")
            recordvar.Age = InputBox("职工年龄：")
            recordvar.Salary = InputBox("职工工资：")
            ' The count rises before FilePut because record numbers start at 1, so each new record
            ' goes just past the current last one.
            recordnumber = recordnumber + 1
            FilePut(1, recordvar, recordnumber)     '将记录写入文件
            ' Only the first character is kept, and any answer other than N or n asks for another
            ' record.
            flag = InputBox("More(Y/N)?")
            If UCase(flag) = "N" Then Exit While
        End While
    End Sub

    'The sub program File_read Using DebugWrite
    Public Sub File_read1()
        Debug.WriteLine("")
        Debug.WriteLine("姓名             单位          年龄    工资  记录号")
        Debug.WriteLine("")
        Dim records As Long
        For records = 1 To recordnumber
            FileGet(1, recordvar, records)
            Debug.Write(recordvar.EmName)
            Debug.Write("   " & recordvar.Wunit & "   ")
            Debug.Write(Str(recordvar.Age) & "   ")
            ' After FileGet in random mode, Loc gives the number of the record just read, so the
            ' last column shows each record's number.
            Debug.WriteLine(Str(recordvar.Salary) & "   " & Str(Loc(1)))
        Next records
        Debug.WriteLine("")
    End Sub

    'The sub program File_read using the Input box
    Public Sub File_read2()
        Dim index As Integer
        Dim unfind As Boolean = True
        While unfind
            index = CInt(InputBox("请输入要查看的记录号（输入0结束）："))

            If index > 0 And index <= recordnumber Then
                FileGet(1, recordvar, index)
                Debug.WriteLine("")
                Debug.WriteLine("姓名             单位         年龄    工资     记录号")
                Debug.WriteLine("")
                Debug.Write(recordvar.EmName)
                ' Only the unit is trimmed here, while File_read1 prints both padded fields.
                Debug.Write("     " & Trim(recordvar.Wunit) & "     ")
                Debug.Write(Str(recordvar.Age) & "     ")
                Debug.WriteLine(Str(recordvar.Salary) & "     " & Str(Loc(1)))
                Debug.WriteLine("")
            ElseIf index = 0 Then
                unfind = False
            Else
                MsgBox("输入的值超出记录号范围，请重新输入！")
            End If
        End While
    End Sub

    'The sub program changes a record
    Public Sub rec_replace()
        recordvar.EmName = InputBox("职工姓名：")
        recordvar.Wunit = InputBox("所在单位：")
        recordvar.Age = InputBox("职工年龄：")
        recordvar.Salary = InputBox("职工工资：")
        ' The number is asked for after the fields, so entries for an out-of-range number are
        ' discarded.
        Dim rcdnum As Long = InputBox("请输入需要代换的记录号")
        ' As with deleting, numbers outside 1..recordnumber leave the file unchanged.
        If rcdnum < 1 Or rcdnum > recordnumber Then Exit Sub
        FilePut(1, recordvar, rcdnum)
    End Sub

    'the sub program deletes a record
    Public Sub deleterec(ByRef position As Integer)
        ' position is ByRef, so the caller's variable is moved too. For example, with 5 records
        ' and position 2, records 3, 4 and 5 move to 2, 3 and 4, position ends at 5, and the count
        ' drops to 4.
        If position < 1 Or position > recordnumber Then Exit Sub
        ' Each later record is copied one slot down.
        While position < recordnumber
            FileGet(1, recordvar, position + 1)
            FilePut(1, recordvar, position)
            position += 1
        End While
        recordnumber -= 1
        ' The last slot is cut off the file, so the next start's count from LOF leaves it out.
        FileClose(1)
        Using file As New IO.FileStream("d:\temp\employee.txt", IO.FileMode.Open)
            file.SetLength(recordnumber * recLen)
        End Using
        FileOpen(1, "d:\temp\employee.txt", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, recLen)
    End Sub

    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Dim index As Integer
        FileOpen(1, "d:\temp\employee.txt", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, recLen)
        ' A file of 3 * recLen bytes gives a count of 3, so the count survives between runs.
        recordnumber = LOF(1) / recLen
        Dim crlf As String = vbCrLf
        Dim strdisplay As String
        strdisplay = "1.建立文件和增加记录"
        strdisplay = strdisplay + "  2.顺序方式读记录"
        strdisplay = strdisplay + crlf + "3.通过记录号读文件"
        strdisplay = strdisplay + "    4.代换记录"
        strdisplay = strdisplay + crlf + "5.删除记录"
        strdisplay = strdisplay + "            0.退出程序"
        strdisplay = strdisplay + crlf + crlf + "请输入数字选择："
        strdisplay = strdisplay + crlf
        Try
            While True
                ' Numbers outside 0 to 5 match no case, and the menu is shown again.
                Select Case CInt(InputBox(strdisplay, "随机文件存取"))
                    Case 0
                        FileClose(1)
                        End
                    Case 1
                        File_Write()
                    Case 2
                        File_read1()
                    Case 3
                        File_read2()
                    Case 4
                        rec_replace()
                    Case 5
                        index = CInt(InputBox("请输入要删除的记录的记录号"))
                        deleterec(index)
                End Select
            End While
        Finally
            ' A cancelled or non-numeric answer throws; file 1 is closed so that the next click can open it.
            FileClose(1)
        End Try
    End Sub
End Class
