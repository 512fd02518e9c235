''' <summary>
''' Lets the user choose a minimum log level of 0, 5 or 10 with three radio buttons. On load it
''' reads the current choice from the per-user registry; OK writes the choice back as a DWORD and
''' ends the program, while Cancel ends it without writing.
''' </summary>
Public Class Form1
    Dim NewLogLevel As String

    Private Sub LogDetailChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogDetail10.CheckedChanged, LogDetail5.CheckedChanged, LogDetail0.CheckedChanged
        If sender.checked Then
            ' The level is taken from the Tag of whichever button has just become checked; the
            ' button being unchecked is ignored.
            NewLogLevel = sender.tag
        End If
    End Sub

    Private Sub OKBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBut.Click
        ' End stops the whole process at once, so no later form events run.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Horizon\2.0", "MinLogLevel", NewLogLevel, Microsoft.Win32.RegistryValueKind.DWord)
        End
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CurLogLevel As String
        ' If the value is missing, the default 0 is used, and any value other than 0, 5 or 10 also
        ' falls back to level 0 below.
        CurLogLevel = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Horizon\2.0", "MinLogLevel", 0))
        Select Case CurLogLevel
            Case "0"
                LogDetail0.Checked = True
            Case "5"
                LogDetail5.Checked = True
            Case "10"
                LogDetail10.Checked = True
            Case Else
                LogDetail0.Checked = True
        End Select
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        End
    End Sub
End Class
