' Hosts up to eight Flash views of the same loader movie, one per tab, so several game sessions
' can run side by side in one window. On load, the form reads a remote text response and may
' close, then scans config.xml for one cache setting, and without that setting every tab but the
' first is removed. The first view gets its movie at load and the others only when their tab is
' first entered, and each view keeps its movie until a button handler clears it. F1 to F8 switch
' tabs, and every resize stretches the tab control and all views to the form's size.
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Form1

    ''' <summary>
    ''' Left empty because the first view's movie is set directly in Form1_Load rather than when its
    ''' tab is entered.
    ''' </summary>
    Private Sub TabPage1_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage1.Enter

    End Sub
    ''' <summary>
    ''' A view starts loading only when its tab is entered, so the other accounts load nothing at
    ''' startup; a view that already holds a movie keeps it, so its account's session goes on.
    ''' </summary>
    Private Sub TabPage2_Enter(sender As Object, e As System.EventArgs) Handles TabPage2.Enter
        If AxShockwaveFlash2.Movie = "" Then AxShockwaveFlash2.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage3_Enter(sender As Object, e As System.EventArgs) Handles TabPage3.Enter
        If AxShockwaveFlash3.Movie = "" Then AxShockwaveFlash3.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage4_Enter(sender As Object, e As System.EventArgs) Handles TabPage4.Enter
        If AxShockwaveFlash4.Movie = "" Then AxShockwaveFlash4.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage5_Enter(sender As Object, e As System.EventArgs) Handles TabPage5.Enter
        If AxShockwaveFlash5.Movie = "" Then AxShockwaveFlash5.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage6_Enter(sender As Object, e As System.EventArgs) Handles TabPage6.Enter
        If AxShockwaveFlash6.Movie = "" Then AxShockwaveFlash6.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage7_Enter(sender As Object, e As System.EventArgs) Handles TabPage7.Enter
        If AxShockwaveFlash7.Movie = "" Then AxShockwaveFlash7.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub
    Private Sub TabPage8_Enter(sender As Object, e As System.EventArgs) Handles TabPage8.Enter
        If AxShockwaveFlash8.Movie = "" Then AxShockwaveFlash8.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"
    End Sub

    Private Sub AxShockwaveFlash1_Enter(sender As Object, e As System.EventArgs) Handles AxShockwaveFlash1.Enter
    End Sub
    ''' <summary>
    ''' KeyData includes the modifier keys, so Shift+F2 or Ctrl+F2 do not match and fall through
    ''' untouched; only bare F1 to F8 select a tab, and SuppressKeyPress keeps the key from reaching
    ''' the focused control afterwards.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.F1 Then
            TabControl1.SelectedTab = TabPage1
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F2 Then
            TabControl1.SelectedTab = TabPage2
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F3 Then
            TabControl1.SelectedTab = TabPage3
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F4 Then
            TabControl1.SelectedTab = TabPage4
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F5 Then
            TabControl1.SelectedTab = TabPage5
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F6 Then
            TabControl1.SelectedTab = TabPage6
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F7 Then
            TabControl1.SelectedTab = TabPage7
            e.SuppressKeyPress = True

        ElseIf e.KeyData = Keys.F8 Then
            TabControl1.SelectedTab = TabPage8
            e.SuppressKeyPress = True

        End If
    End Sub
    ''' <summary>
    ''' Set by the config.xml scan in Form1_Load; it stays False unless some line matches, and a
    ''' False value leads to the extra tabs being removed.
    ''' </summary>
    Dim Ok As Boolean = False
    ''' <summary>
    ''' Counts the tabs removed in Form1_Load; it starts at zero and only that loop reads it.
    ''' </summary>
    Dim Nbr As Integer = 0

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The response body is only tested for a "0" character anywhere in it, so "10" or "0ff"
        ' also pass; a failed request throws from GetResponse and stops the rest of the load.
        Dim DemandeCo As HttpWebRequest = HttpWebRequest.Create("http://lock-host.example/Lock.txt")
        Dim ReponseLock As HttpWebResponse = DemandeCo.GetResponse()
        Dim ReponseLock2 As StreamReader = New StreamReader(ReponseLock.GetResponseStream())
        Dim Chaines As String
        Chaines = ReponseLock2.ReadToEnd
        ' The empty Then branch keeps the form open. Me.Close does not leave this method, so the
        ' config scan and the first movie load below still run.
        If Chaines.Contains("0") Then
        Else
            Me.Close()
        End If
        ' This relative path resolves against the current working directory, and a missing file
        ' throws from the StreamReader.
        Dim Chemin As String = "config.xml"
        Dim Reader As StreamReader = New StreamReader(Chemin)
        ' Reads line by line, so the setting is found only when the whole element sits on one line
        ' with exactly this spacing and quoting; one matching line anywhere is enough, and later
        ' lines cannot reset Ok.
        Dim Ligne As String = Reader.ReadLine
        While Ligne IsNot Nothing
            If Regex.IsMatch(Ligne, "<cache element=""up/no"" value=""false""/>") Then
                Ok = True
            End If
            Ligne = Reader.ReadLine()
        End While
        Reader.Close()
        If Ok = False Then
            ' Always removes index 1, so the first tab stays. With the eight designer tabs this
            ' runs seven times and leaves only TabPage1, so the count check stops it before the limit
            ' of 9 does.
            While Nbr < 9 AndAlso Me.TabControl1.TabPages.Count > 1
                Me.TabControl1.TabPages.RemoveAt(1)
                Nbr += 1
            End While
        End If
        'Quand le formulaire charge on execute la Flash du Tab1 (Par débauté)
        AxShockwaveFlash1.Movie = Environ("ProgramFiles") & "\Dofus\loader.swf"

    End Sub
    ''' <summary>
    ''' Sets every view to the form's full outer size, as Form1_SizeChanged does, but without
    ''' resizing the tab control or shortening the third view.
    ''' </summary>
    Private Sub Form1_MaximiseBox(sender As Object, e As System.EventArgs)

        AxShockwaveFlash1.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash2.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash3.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash4.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash5.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash7.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash6.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash8.Size = New Size(Me.Size.Width, Me.Size.Height)
    End Sub

    ''' <summary>
    ''' Once cleared, the first view stays empty on later visits, because TabPage1_Enter does
    ''' nothing; only views 2 to 8 reload when their tab is entered again with an empty Movie.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash1.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    ''' <summary>
    ''' After this, entering TabPage2 finds an empty Movie and starts the loader again as a new
    ''' session; the handlers for views 3 to 7 below work the same way with their own tabs.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash2.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    Private Sub Button4_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash3.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    Private Sub Button10_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash4.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    Private Sub Button8_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash5.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    Private Sub Button7_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash6.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    Private Sub Button6_Click(sender As Object, e As System.EventArgs)
        AxShockwaveFlash7.Movie = "" 'Libére la mémoire utilisé par le compte
    End Sub
    ''' <summary>
    ''' Unlike the other buttons, this one calls EndInit on the eighth view and leaves its Movie as
    ''' it is, so its session keeps running.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)

        AxShockwaveFlash8.EndInit()

    End Sub

    ''' <summary>
    ''' Uses the form's outer Size, which includes the borders and title bar, so the tab control and
    ''' views are larger than the client area. The third view is 10 pixels shorter than the rest, so
    ''' a 1024x768 form gives it 1024x758 and every other view 1024x768.
    ''' </summary>
    Private Sub Form1_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged

        TabControl1.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash1.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash2.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash3.Size = New Size(Me.Size.Width, Me.Size.Height - 10)
        AxShockwaveFlash4.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash5.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash7.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash6.Size = New Size(Me.Size.Width, Me.Size.Height)
        AxShockwaveFlash8.Size = New Size(Me.Size.Width, Me.Size.Height)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub


    Private Sub AxShockwaveFlash2_Enter(sender As Object, e As System.EventArgs) Handles AxShockwaveFlash2.Enter

    End Sub

    Private Sub AxShockwaveFlash8_Enter(sender As Object, e As System.EventArgs) Handles AxShockwaveFlash8.Enter

    End Sub


    Private Sub WebBrowser1_DocumentCompleted_1(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

End Class
