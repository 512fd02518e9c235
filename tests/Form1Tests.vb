' Form1 and the started RegTweak.exe share the user's registry (Mono's file-backed one
' under Mono), so these tests stay in one class and run one at a time.
Public Class Form1Tests
    Const SubKey As String = "Software\Horizon\2.0"

    <Fact>
    Public Sub OpeningChecksStoredLevelAndFallsBackToStandard()
        Store(10)
        Assert.Equal("Only Critical Logging", CheckedOnOpening())
        Store(7)
        Assert.Equal("Standard Logging", CheckedOnOpening())
    End Sub

    <Fact>
    Public Sub OkStoresPickedLevelAsDwordAndEnds()
        Store(10)
        StartAndClick("Minimal Logging", "OK")
        Assert.Equal(5, Stored())
    End Sub

    <Fact>
    Public Sub OkWithoutPickStoresLevelShownOnOpening()
        Store(Nothing)
        StartAndClick("OK")
        Assert.Equal(0, Stored())
    End Sub

    <Fact>
    Public Sub CancelStoresNothingAndEnds()
        Store(10)
        StartAndClick("Minimal Logging", "Cancel")
        Assert.Equal(10, Stored())
    End Sub

    Private Shared Sub Store(ByVal level As Object)
        Using key = Registry.CurrentUser.CreateSubKey(SubKey)
            If level Is Nothing Then
                key.DeleteValue("MinLogLevel", False)
            Else
                key.SetValue("MinLogLevel", level, RegistryValueKind.DWord)
            End If
        End Using
    End Sub

    ' Mono keeps each registry key it has read in memory for the life of the AppDomain, and
    ' Form1_Load's read in this one never lets go of it: read what the program stored afresh.
    Private Shared Function Stored() As Object
        Dim reader = AppDomain.CreateDomain("Stored", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            reader.DoCallBack(AddressOf ReadStored)
            Assert.Equal(RegistryValueKind.DWord, reader.GetData("kind"))
            Return reader.GetData("value")
        Finally
            AppDomain.Unload(reader)
        End Try
    End Function

    Private Shared Sub ReadStored()
        Using key = Registry.CurrentUser.OpenSubKey(SubKey)
            AppDomain.CurrentDomain.SetData("kind", key.GetValueKind("MinLogLevel"))
            AppDomain.CurrentDomain.SetData("value", key.GetValue("MinLogLevel"))
        End Using
    End Sub

    Private Shared Function CheckedOnOpening() As String
        Using form As New RegTweak.Form1
            form.Show()
            CheckedOnOpening = form.Controls.Find("GroupBox1", False)(0).Controls.OfType(Of RadioButton)().Single(Function(b) b.Checked).Text
        End Using
        ' Let the closed form's windows leave the screen before a started program is clicked.
        Application.DoEvents()
    End Function

    ' Starts RegTweak.exe as the user would, clicks the controls named by their texts in turn,
    ' and waits for the program to end. The test host loads a shadow copy of RegTweak.exe:
    ' the one started is the one built beside its config.
    Private Shared Sub StartAndClick(ByVal ParamArray texts() As String)
        Dim exe = New Uri(GetType(RegTweak.Form1).Assembly.CodeBase).LocalPath
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            For Each text As String In texts
                Click(text)
            Next
            Assert.True(program.WaitForExit(30000))
        End Using
    End Sub

    ' Under Mono each control is an X window named by its text: click it as a user would.
    Private Shared Sub Click(ByVal text As String)
        Dim id = Run("timeout", "30 xdotool search --sync --onlyvisible --name ""^" & text & "$""")
        Assert.NotEqual("", id)
        Run("xdotool", "mousemove --window " & id & " 5 5 click 1")
    End Sub

    Private Shared Function Run(ByVal file As String, ByVal args As String) As String
        Using tool = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEnd().Trim()
            tool.WaitForExit()
            Return output
        End Using
    End Function
End Class
