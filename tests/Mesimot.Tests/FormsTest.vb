Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test through the program's own forms (My.Forms, as the program joins them) on a fresh
''' database beside the program, answering the message boxes that the forms show.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Protected ReadOnly Boxes As New MessageBoxes()

    Protected Sub New()
        For Each file As String In {"MesimotDb.mdb", "LogIn.txt"}
            IO.File.Delete(Path.Combine(Variables.App_Path(), file))
        Next
    End Sub

    Friend ReadOnly Property Forms As Global.Mesimot.My.MyProject.MyForms
        Get
            Return Global.Mesimot.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the program as its start does: the login window, and past it the main window.</summary>
    Protected Sub StartProgram()
        Forms.frmSismatKnisa.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Protected Shared Sub Raise(control As Control, onEvent As String, args As EventArgs)
        Dim method = control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
        method.Invoke(control, {args})
        Application.DoEvents()
    End Sub

    ''' <summary>Ends this run of the main window and starts the program again: the login window.</summary>
    Protected Function StartAgain() As Global.Mesimot.frmSismatKnisa
        Forms.frmMain.Dispose()
        Forms.frmSismatKnisa = Nothing
        Boxes.Shown.Clear()
        StartProgram()
        Return Forms.frmSismatKnisa
    End Function

    ''' <summary>Raises a control's KeyPress for a typed character; True when a handler refused it.</summary>
    Protected Shared Function Press(control As Control, key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        Dim events = CType(GetType(ComponentModel.Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control), ComponentModel.EventHandlerList)
        CType(events(GetType(Control).GetField("KeyPressEvent", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)), KeyPressEventHandler)(control, args)
        Application.DoEvents()
        Return args.Handled
    End Function

    ''' <summary>A path in the project's checkout, which holds the tests' build.</summary>
    Protected Shared Function InCheckout(ParamArray parts As String()) As String
        Dim folder As New DirectoryInfo(Variables.App_Path())
        Do Until Directory.Exists(Path.Combine(folder.FullName, "stubs"))
            folder = folder.Parent
        Loop
        Return Path.Combine({folder.FullName}.Concat(parts).ToArray())
    End Function

    ''' <summary>The files that a stand-in server stored in its folder, stubs/Servers/(folder).</summary>
    Protected Shared Function Stored(folder As String) As String()
        Dim serverFolder As String = InCheckout("stubs", "Servers", folder)
        Return If(Directory.Exists(serverFolder), Directory.GetFiles(serverFolder), {})
    End Function

    ''' <summary>The rows of a query on the program's database, read straight from the file.</summary>
    Protected Shared Function Query(sql As String, Optional file As String = Nothing) As DataTable
        Using connection As New SqliteConnection("Data Source=" & If(file, Path.Combine(Variables.App_Path(), "MesimotDb.mdb")))
            Dim table As New DataTable()
            Using adapter As New SqliteDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Forms.frmMain = Nothing
        Forms.frmSismatKnisa = Nothing
        Forms.frmSismaUpdate = Nothing
        Forms.frmGibuy = Nothing
        Forms.frmEmail = Nothing
        Application.DoEvents()
        Boxes.Dispose()
    End Sub
End Class

''' <summary>
''' Answers each message box that opens while a test runs, and keeps its caption and text; works a
''' dialog that the program opens modally once it shows.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable

    Private WithEvents Clock As New Timer With {.Interval = 50}
    Private WithEvents DialogClock As New Timer With {.Interval = 50} ' a Timer's Tick does not run again inside itself
    Public ReadOnly Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly Pending As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    Public Sub New()
        Clock.Start()
        DialogClock.Start()
    End Sub

    ''' <summary>Works the dialog of type T with the given steps once it shows.</summary>
    Public Sub WhenShown(Of T As Form)(steps As Action(Of T))
        Pending.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) steps(CType(f, T))))
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm").ToList()
            Shown.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.DialogResult = Answer
        Next
    End Sub

    Private Sub DialogClock_Tick(sender As Object, e As EventArgs) Handles DialogClock.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
            If Pending.Any(Function(p) p.Key Is dialog.GetType()) Then
                Dim work = Pending.First(Function(p) p.Key Is dialog.GetType())
                Pending.Remove(work)
                work.Value.Invoke(dialog)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
        DialogClock.Dispose()
    End Sub
End Class
