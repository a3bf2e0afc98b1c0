Option Strict Off
Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes a payroll file and the tax table file from the shipped SQL, and answers the message
''' boxes and file dialogs that a job shows, in the order given.
''' </summary>
Module TestFiles
    Public ReadOnly Messages As New List(Of String)
    Private mqueAnswers As New Queue(Of Object)
    Private WithEvents mtmrAnswer As Timer

    Public Function SqlFolder() As String
        Dim strDir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(strDir, "src", "ProgramDataBase"))
            strDir = Path.GetDirectoryName(strDir.TrimEnd("/"c))
        Loop
        Return Path.Combine(strDir, "src", "ProgramDataBase")
    End Function

    Public Sub MakeDB(ByVal strFile As String, ByVal strSqlName As String)
        If File.Exists(strFile) Then File.Delete(strFile)
        Using cnn As New SqliteConnection("Data Source=" & strFile)
            cnn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(SqlFolder(), strSqlName)), cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A fresh tax table file and template in the program folder (DBHelper.AppPath) and a fresh
    ''' current payroll file in UserDataBase; returns its path.
    ''' </summary>
    Public Function NewPayrollFile() As String
        Dim dbh As New DBHelper
        Dim strDir As String = Replace(dbh.AppPath & "\ProgramDataBase", "\", "/")
        Dim strWork As String = Replace(dbh.AppDataPath & "\UserDataBase", "\", "/")
        Directory.CreateDirectory(strDir)
        Directory.CreateDirectory(strWork)
        MakeDB(strDir & "/TaxTables.mde", "TaxTables.sql")
        MakeDB(strDir & "/BlankPayroll", "BlankPayroll.sql")
        ModuleMain.strPath = Path.GetFullPath(strWork & "/Payroll.mde")
        File.Copy(strDir & "/BlankPayroll", ModuleMain.strPath, True)
        Messages.Clear()
        Return ModuleMain.strPath
    End Function

    ''' <summary>
    ''' A fresh payroll file (NewPayrollFile) with the rows that strSQL puts in.
    ''' </summary>
    Public Sub NewPayrollFileWith(ByVal strSQL As String)
        Using cnn As New SqliteConnection("Data Source=" & NewPayrollFile())
            cnn.Open()
            Using cmd As New SqliteCommand(strSQL, cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The rows strQuery reads from the current payroll file.
    ''' </summary>
    Public Function Table(ByVal strQuery As String) As DataTable
        Dim dbh As New DBHelper
        Table = New DataTable
        dbh.GetTable(Table, strQuery, dbh.strCnnPayroll)
    End Function

    ''' <summary>
    ''' Queues answers: a MsgBoxResult for the next message box, a path for the next file dialog,
    ''' a button's text to click it on the newest form, or "Close" to close that form.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray answers() As Object)
        mqueAnswers = New Queue(Of Object)(answers)
        mtmrAnswer = New Timer With {.Interval = 100}
        mtmrAnswer.Start()
    End Sub

    Private Function AllControls(ByVal ctl As Control) As List(Of Control)
        Dim lst As New List(Of Control)
        For Each child As Control In ctl.Controls
            lst.Add(child)
            lst.AddRange(AllControls(child))
        Next
        Return lst
    End Function

    Private Sub mtmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mtmrAnswer.Tick
        If Application.OpenForms.Count = 0 Then Exit Sub
        Dim frm As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If frm.GetType().Name = "MessageBoxForm" Then
            Messages.Add(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm))
            frm.DialogResult = If(mqueAnswers.Count > 0 AndAlso TypeOf mqueAnswers.Peek() Is MsgBoxResult, CType(mqueAnswers.Dequeue(), DialogResult), DialogResult.OK)
        ElseIf mqueAnswers.Count = 0 Or Not frm.Visible Then
        ElseIf frm.GetType().Name = "DialogForm" Then
            AllControls(frm).OfType(Of ComboBox)().First(Function(cb) cb.Parent Is frm AndAlso cb.DropDownStyle = ComboBoxStyle.DropDown).Text = mqueAnswers.Dequeue()
            AllControls(frm).OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
        ElseIf "Close".Equals(mqueAnswers.Peek()) Then
            mqueAnswers.Dequeue()
            frm.Close()
        Else
            Dim btn As Button = AllControls(frm).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = mqueAnswers.Peek().ToString)
            If btn IsNot Nothing Then
                mqueAnswers.Dequeue()
                btn.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises a control's Leave event, as moving the focus away from it does.
    ''' </summary>
    Public Sub Leave(ByVal ctl As Control)
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub
End Module
