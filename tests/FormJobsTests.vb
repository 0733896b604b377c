Imports System.Reflection

' One test at a time: the lock tests change the working directory, and all forms share one display.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The jobs behind the lock check: Form1 is created but not shown, so Form1_Load does not run, and
''' its events are raised through the handlers that its Handles clauses join.
''' </summary>
Public Class FormJobsTests

    Friend Shared ReadOnly Loader As String = Environ("ProgramFiles") & "\Dofus\loader.swf"

    Friend Shared Function Part(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub FunctionKeysSelectTheirAccountTab()
        Using form As New Form1()
            Dim Tabs = Part(Of TabControl)(form, "TabControl1")
            Tabs.SelectedIndex = 7
            Dim WithShift As New KeyEventArgs(Keys.F1 Or Keys.Shift)
            Raise(form, "OnKeyDown", WithShift)
            Assert.Equal(7, Tabs.SelectedIndex)
            Assert.False(WithShift.SuppressKeyPress)
            For i = 0 To 7
                Dim Key As New KeyEventArgs(Keys.F1 + i)
                Raise(form, "OnKeyDown", Key)
                Assert.Equal(i, Tabs.SelectedIndex)
                Assert.True(Key.SuppressKeyPress)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EnteringATabLoadsItsAccountView()
        Using form As New Form1()
            For i = 2 To 8
                Dim View = Part(Of AxShockwaveFlashObjects.AxShockwaveFlash)(form, "AxShockwaveFlash" & i)
                Dim Page = Part(Of TabPage)(form, "TabPage" & i)
                Assert.Equal("", View.Movie)
                Raise(Page, "OnEnter", EventArgs.Empty)
                Assert.Equal(Loader, View.Movie)
                ' Entering it again, as its F-key does, must not reload the view: the stand-in shows
                ' no reload of the same path, so the view is given another movie to see it kept.
                View.Movie = "session.swf"
                Raise(Page, "OnEnter", EventArgs.Empty)
                Assert.Equal("session.swf", View.Movie)
            Next
            Assert.Equal("", Part(Of AxShockwaveFlashObjects.AxShockwaveFlash)(form, "AxShockwaveFlash1").Movie)
        End Using
    End Sub

    <Fact>
    Public Sub ResizingSizesTheTabsAndViews()
        Using form As New Form1()
            form.Size = New Size(900, 700)
            Assert.Equal(form.Size, Part(Of TabControl)(form, "TabControl1").Size)
            For i = 1 To 8
                Dim Expected = If(i = 3, New Size(form.Width, form.Height - 10), form.Size)
                Assert.Equal(Expected, Part(Of Control)(form, "AxShockwaveFlash" & i).Size)
            Next
        End Using
    End Sub

End Class
