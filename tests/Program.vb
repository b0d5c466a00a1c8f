Imports System.IO
Imports System.Runtime.ExceptionServices
Imports Mono.Data.Sqlite

' The program's windows are shown one inside another, so the tests run on the thread that shows
' them, one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program from its entry point, as its users start it, with a new database, and runs
''' each step of a test from a timer while the program's windows are open.
''' </summary>
Module Program
    Private failure As Exception
    Private ReadOnly Database As String = Path.Combine(App_Path(), "MyTora.mdb")

    ''' <summary>
    ''' Runs the program until its main window closes. firstStep runs once that window shows.
    ''' </summary>
    Sub Run(firstStep As Action)
        failure = Nothing
        File.Delete(Database)
        Later(firstStep)
        AddHandler Application.ThreadException, AddressOf Fail
        GetType(frmMainT).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        RemoveHandler Application.ThreadException, AddressOf Fail
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Keeps the first failure, of a step or of the program, and closes the windows one by one
    ''' from the top, so that Run returns and throws it.
    ''' </summary>
    Private Sub Fail(sender As Object, e As Threading.ThreadExceptionEventArgs)
        If failure Is Nothing Then failure = e.Exception
        If Application.OpenForms.Count = 0 Then Return
        Later(Sub() Fail(Nothing, e))
        Application.OpenForms(Application.OpenForms.Count - 1).Close()
    End Sub

    ''' <summary>
    ''' Runs nextStep from the window loop, after the call that follows has opened its window.
    ''' </summary>
    Sub Later(nextStep As Action, Optional milliseconds As Integer = 300)
        Dim tmr As New Timer With {.Interval = milliseconds}
        AddHandler tmr.Tick,
            Sub()
                tmr.Dispose()
                Try
                    nextStep()
                Catch ex As Exception
                    Fail(Nothing, New Threading.ThreadExceptionEventArgs(ex))
                End Try
            End Sub
        tmr.Start()
    End Sub

    Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    ''' <summary>
    ''' Answers the message box on top: Yes or OK, else No. Returns its title.
    ''' </summary>
    Function Answer(yes As Boolean) As String
        Dim box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        CType(If(yes, box.AcceptButton, box.CancelButton), IButtonControl).PerformClick()
        Return box.Text
    End Function

    ''' <summary>
    ''' Adds a chidush to the database as the program saves one, for the tests that start from one.
    ''' </summary>
    Sub AddChidush(pasukId As Integer, chidush As String)
        Using con As New SqliteConnection("Data Source=" & Database)
            con.Open()
            Using cmd As New SqliteCommand("INSERT INTO tblChidush (LoaziDate, HebDate, PasukId, Chidush) VALUES (@LoaziDate, @HebDate, @PasukId, @Chidush)", con)
                cmd.Parameters.AddWithValue("@LoaziDate", New Date(2025, 3, 14))
                cmd.Parameters.AddWithValue("@HebDate", "יום שישי יד אדר תשפ""ה")
                cmd.Parameters.AddWithValue("@PasukId", pasukId)
                cmd.Parameters.AddWithValue("@Chidush", chidush)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Function SavedChidushim() As String()
        Using con As New SqliteConnection("Data Source=" & Database)
            con.Open()
            Using cmd As New SqliteCommand("SELECT Chidush FROM tblChidush ORDER BY ChidushId", con), reader = cmd.ExecuteReader()
                Dim found As New List(Of String)
                While reader.Read()
                    found.Add(reader.GetString(0))
                End While
                Return found.ToArray()
            End Using
        End Using
    End Function
End Module
