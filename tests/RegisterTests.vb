''' <summary>
''' Checks the registration dialog, the registration code and the module's shared scan lists.
''' Registration state is read straight from HKEY_CURRENT_USER\Software\talrivia through Stored, and
''' tests delete or assert on that key so that no later test starts registered. The dialog test
''' nests Answer watchers, each made before the click that opens its modal box, because that click
''' doesn't return until the box is answered.
''' </summary>
Public Class RegisterTests
    Private Shared Function Stored(ByVal name As String) As Object
        Return Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\talrivia", name, Nothing)
    End Function

    ''' <summary>
    ''' Opened by a Register button: a short e-mail is refused, a wrong key fails and offers the
    ''' support site; neither stores anything.
    ''' </summary>
    <Fact>
    Public Sub Activate_RefusesAShortEmail_AndAWrongKey()
        Using w As New Wizard()
            Dim status As String = Nothing
            Dim shortEmail As Wizard.Answer = Nothing, wrongKey As Wizard.Answer = Nothing
            Dim dialog As New Wizard.Answer("Product Registration", "Close",
                Sub(f)
                    Dim register As frm_register = CType(f, frm_register)
                    status = register.label_regstatus.Text
                    register.text_regemail.Text = "a@b"
                    ' Made before the click, since Activate's message box is modal and only a
                    ' ticker already running can press its button.
                    shortEmail = New Wizard.Answer("Invalid E-mail Address", "OK")
                    register.btn_activate.PerformClick()
                    register.text_regemail.Text = "someone@example.org"
                    register.text_regkey.Text = "0000-1111-2222"
                    ' No turns down the offered support site.
                    wrongKey = New Wizard.Answer("Registration Failed", "No")
                    register.btn_activate.PerformClick()
                End Sub)
            ' Returns once Close has shut the dialog, so status and both watchers are set by the
            ' time the asserts run.
            w.Form.btn_register1.PerformClick()
            Assert.True(dialog.Seen)
            Assert.Equal("This copy is not currently registered.", status)
            Assert.True(shortEmail.Seen)
            Assert.True(wrongKey.Seen)
            Assert.Null(Stored("sreg"))
            Assert.Null(Stored("soid"))
        End Using
    End Sub
End Class

Public Class RegCodeTests
    ''' <summary>
    ''' With a password of the test's own: "abcde" is "ABCDEXXXXXXX", each character Xor the
    ''' password's in turn ("AB" again and again), in hex with the two digits swapped.
    ''' </summary>
    <Fact>
    Public Sub GenerateRegCode_PadsXorsAndSwaps()
        ' With the password taken as "AB", "A" Xor "A" and "B" Xor "B" give 00 00, "C" Xor "A"
        ' gives 02, written swapped as 20, and the first padding "X" Xor "B" gives 1A, written A1.
        Assert.Equal("0000206040A191A191A191A1", register.GenerateRegCode("abcde", "ab"))
        Assert.Equal(register.GenerateRegCode("abcdeXXXXXXX", "ab"), register.GenerateRegCode("abcde", "ab"))
        ' Only the first twelve characters count, so the last four of the sixteen change nothing.
        Assert.Equal(register.GenerateRegCode("abcdefghijkl", "pw"), register.GenerateRegCode("abcdefghijklmnop", "pw"))
        ' Four characters are too few for a code.
        Assert.Equal("INVALID EMAIL", register.GenerateRegCode("abcd", "ab"))
    End Sub

    <Fact>
    Public Sub Checks_AreFalse_WithValuesMissing()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\talrivia", False)
        Assert.False(register.isREGISTEREDFree())
        Assert.False(register.isREGISTEREDFull())
        ' An sreg value on its own still leaves both checks false.
        DDXLibrary.DDX.Registry.RegStringWrite("", "sreg", "1234")
        Assert.False(register.isREGISTEREDFree())
        Assert.False(register.isREGISTEREDFull())
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\talrivia", False)
    End Sub
End Class

Public Class ModuleTests
    <Fact>
    Public Sub ClearScannedArrays_LeavesArrayFileAndTheTotals()
        ' These lists are shared by every test, which run one at a time, so the test puts them
        ' back at its end.
        Array_File.Add("kept")
        Array_Logs.Add("x.log")
        Array_Ignored.Add("y.tmp")
        TotalRemovedFiles = 3
        ClearScannedArrays()
        Assert.Empty(Array_Logs)
        Assert.Empty(Array_Ignored)
        Assert.Equal({"kept"}, Array_File.Cast(Of String)())
        Assert.Equal(3, TotalRemovedFiles)
        Array_File.Clear()
        TotalRemovedFiles = 0
    End Sub

    <Fact>
    Public Sub GetFiletypeDescription_OfAMissingFile_IsUnknown()
        Assert.Equal("Unknown", GetFiletypeDescription(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())))
    End Sub
End Class
