' Shows a hand-sign icon for a single typed letter and remembers where the window sat on screen.
' Typing into tSL picks an icon file from a "sign" folder next to the executable and displays it
' in pSL. On load, the saved Left and Top are read from a key under the current user's registry
' hive, and the key is created first if it is absent. On closing, the position is written back to
' the same key, and then the process ends. Image and registry errors are caught and ignored, so
' the window keeps its previous image or position.
Imports System.ComponentModel
Imports Microsoft.Win32

Public Class SignLingo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Variables
    Private RegKey As RegistryKey

    <STAThread()> Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New SignLingo())
    End Sub

    Private Function SetImg(ByVal ICO As String) As Object
        'Sets the image of the SL picture
        Try
            ' Builds the path from the letter, so "A" loads <StartupPath>\sign\A.ico; if the load
            ' fails, pSL keeps whatever image it had.
            pSL.Image = Bitmap.FromFile(IO.Path.Combine(Application.StartupPath, "sign", ICO + ".ico"))
        Catch ex As Exception
        End Try
    End Function

    Public Function IsKey(ByVal hKey As RegistryKey, ByVal strPath As String) As Boolean
        'Returns true if subkey already exists
        On Error Resume Next
        Dim objRegKey As RegistryKey = hKey.OpenSubKey(strPath, True)
        If Not objRegKey Is Nothing Then
            IsKey = True
            objRegKey.Close()
        End If
    End Function


    Private Sub tSL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tSL.TextChanged
        'Displays the selected char's image
        Try
            ' Only text that is exactly one letter matches a case; longer text such as "ab", or a
            ' digit, matches none and leaves the current image.
            Select Case tSL.Text
                Case ""
                    pSL.Image = Nothing
                Case "A", "a"
                    SetImg("A")
                Case "B", "b"
                    SetImg("B")
                Case "C", "c"
                    SetImg("C")
                Case "D", "d"
                    SetImg("D")
                Case "E", "e"
                    SetImg("E")
                Case "F", "f"
                    SetImg("F")
                Case "G", "g"
                    SetImg("G")
                Case "H", "h"
                    SetImg("H")
                Case "I", "i"
                    SetImg("I")
                Case "J", "j"
                    SetImg("J")
                Case "K", "k"
                    SetImg("K")
                Case "L", "l"
                    SetImg("L")
                Case "M", "m"
                    SetImg("M")
                Case "N", "n"
                    SetImg("N")
                Case "O", "o"
                    SetImg("O")
                Case "P", "p"
                    SetImg("P")
                Case "Q", "q"
                    SetImg("Q")
                Case "R", "r"
                    SetImg("R")
                Case "S", "s"
                    SetImg("S")
                Case "T", "t"
                    SetImg("T")
                Case "U", "u"
                    SetImg("U")
                Case "V", "v"
                    SetImg("V")
                Case "W", "w"
                    SetImg("W")
                Case "X", "x"
                    SetImg("X")
                Case "Y", "y"
                    SetImg("Y")
                Case "Z", "z"
                    SetImg("Z")
            End Select
            ' Selecting all the text lets the next keystroke replace it, so the box normally holds
            ' one character.
            tSL.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SignLingo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Title
            Me.Text = "SignLingo v" + Application.ProductVersion
            'Get The Last Position
            If (IsKey(Registry.CurrentUser, "Software\ExampleSoft\SignLingo") = False) Then
                'Create Key
                RegKey = Registry.CurrentUser.CreateSubKey("Software\ExampleSoft\SignLingo")
                ' The created key is closed here and reopened read-only below, so both paths read
                ' through the same handle.
                RegKey.Close()
            End If
            RegKey = Registry.CurrentUser.OpenSubKey("Software\ExampleSoft\SignLingo", False)
            ' A missing value falls back to 100 pixels; the stored value is converted implicitly
            ' from the Integer saved on closing.
            Me.Left = RegKey.GetValue("Left", 100)
            Me.Top = RegKey.GetValue("Top", 100)
            RegKey.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SignLingo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        'Store Current Position
        Try
            ' A minimized or maximized window saves the position it returns to when restored.
            Dim Pos As Rectangle = If(Me.WindowState = FormWindowState.Normal, Me.Bounds, Me.RestoreBounds)
            ' The key is opened for writing; if it is absent, the call returns Nothing and
            ' SetValue throws, so the position is not saved.
            RegKey = Registry.CurrentUser.OpenSubKey("Software\ExampleSoft\SignLingo", True)
            RegKey.SetValue("Left", Pos.Left)
            RegKey.SetValue("Top", Pos.Top)
            RegKey.Close()
        Catch ex As Exception

        End Try

        ' End terminates the process right after disposal, so nothing runs after this handler.
        Me.Dispose(True)
        End
    End Sub
End Class
