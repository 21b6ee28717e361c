Imports System.Drawing
Imports Microsoft.Win32
Imports Xunit

' Forms are only shown, never closed: SignLingo's Closing handler ends the process.
Public Class SignLingoTests
    ''' <summary>
    ''' Registry key under the current user that the position test deletes and then fills with Left
    ''' and Top values.
    ''' </summary>
    Private Const KeyPath As String = "Software\ExampleSoft\SignLingo"

    ''' <summary>
    ''' Each call builds and shows a new form, so the second call in the position test sees values
    ''' written after the first.
    ''' </summary>
    Private Shared Function Shown() As SignLingo
        Dim form As New SignLingo()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsVersionedTitleAndChart()
        Dim form = Shown()
        Assert.Equal("SignLingo v1.0.0", form.Text)
        Assert.NotNull(form.pChar.Image)
    End Sub

    <Fact>
    Public Sub LetterShowsItsSignOtherTextKeepsItEmptyClearsIt()
        Dim form = Shown()
        ' Typing "b" should show a sign and leave one character selected.
        form.tSL.Text = "b"
        Dim signB = form.pSL.Image
        Assert.NotNull(signB)
        Assert.Equal(1, form.tSL.SelectionLength)
        ' A digit keeps the previous sign, while uppercase "C" gives a different one.
        form.tSL.Text = "1"
        Assert.Same(signB, form.pSL.Image)
        Assert.Equal(1, form.tSL.SelectionLength)
        form.tSL.Text = "C"
        Assert.NotNull(form.pSL.Image)
        Assert.NotSame(signB, form.pSL.Image)
        Assert.Equal(1, form.tSL.SelectionLength)
        ' Empty text clears the sign.
        form.tSL.Text = ""
        Assert.Null(form.pSL.Image)
    End Sub

    <Fact>
    Public Sub OpensAt100FirstThenAtStoredPosition()
        ' The False argument avoids an exception when the key is already missing, so the first
        ' form starts with no stored position.
        Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
        Dim first = Shown()
        Assert.False(first.IsKey(Registry.CurrentUser, KeyPath & "\Missing"))
        ' Showing the first form creates the key, while a subkey that was never written still
        ' reports false.
        Assert.True(first.IsKey(Registry.CurrentUser, KeyPath))
        Assert.Equal(New Point(100, 100), first.Location)
        Using key = Registry.CurrentUser.OpenSubKey(KeyPath, True)
            key.SetValue("Left", 250)
            key.SetValue("Top", 180)
        End Using
        ' A new form opens at the stored Left and Top.
        Assert.Equal(New Point(250, 180), Shown().Location)
    End Sub
End Class
