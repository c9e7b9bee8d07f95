Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does (shown, with src/ as the working folder, so Form1_Load reads
''' images/ and sound/) and reaches the form's private state, handlers and keys by reflection.
''' </summary>
Public Module GameForm
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function Start() As Form1
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(folder, "src", "images"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Directory.SetCurrentDirectory(Path.Combine(folder, "src"))
        Dim game As New Form1()
        game.Show()
        Return game
    End Function

    Public Function GetValue(game As Form1, name As String) As Object
        Dim field As FieldInfo = GetType(Form1).GetField(name, Members)
        If field IsNot Nothing Then Return field.GetValue(game)
        Return GetType(Form1).GetProperty(name, Members).GetValue(game, Nothing)
    End Function

    Public Sub SetValue(game As Form1, name As String, value As Object)
        GetType(Form1).GetField(name, Members).SetValue(game, value)
    End Sub

    Public Sub Tick(game As Form1, Optional count As Integer = 1)
        Dim handler As MethodInfo = GetType(Form1).GetMethod("Timer1_Tick", Members)
        For i As Integer = 1 To count
            handler.Invoke(game, New Object() {game, EventArgs.Empty})
        Next
    End Sub

    ''' <summary>
    ''' Runs one Timer1_Tick and returns the frame it showed in picOnScreen1. DisplayImage runs
    ''' first in the tick, so the frame shows the state from before this tick's moves.
    ''' </summary>
    Public Function Frame(game As Form1) As Bitmap
        Tick(game)
        Return CType(CType(GetValue(game, "picOnScreen1"), PictureBox).Image, Bitmap)
    End Function

    ''' <summary>
    ''' The colour of the flat placeholder sprite that Form1_Load put into the named PictureBox.
    ''' </summary>
    Public Function Colour(game As Form1, pictureBox As String) As Color
        Return CType(CType(GetValue(game, pictureBox), PictureBox).Image, Bitmap).GetPixel(0, 0)
    End Function

    Public Sub KeyDown(game As Form1, key As Keys)
        GetType(Form1).GetMethod("Form1_KeyDown", Members).Invoke(game, New Object() {game, New KeyEventArgs(key)})
    End Sub

    Public Sub KeyUp(game As Form1, key As Keys)
        GetType(Form1).GetMethod("Form1_KeyUp", Members).Invoke(game, New Object() {game, New KeyEventArgs(key)})
    End Sub
End Module
