' Decides whether the stored registration matches the free or the pro tier. It reads the code
' "sreg" and the order number "soid" through the Registry helper, then regenerates a code from the
' order number and the MD5 of the tier's secret with GenerateRegCode. The stored code passes only
' if it equals the regenerated one. Both checks differ only in which secret they hash. An empty
' value or any exception gives False.
Imports DDXLibrary.DDX
Module register

#Region "Check codes"


    Function isREGISTEREDFree() As Boolean
        Dim RegistrationCode As String
        Dim OrderNumber As String

        Try

            ' Dashes are stripped so that a code entered in groups compares with the undashed
            ' string GenerateRegCode returns.
            RegistrationCode = Replace(Registry.RegStringRead("", "sreg", ""), "-", "")
            OrderNumber = Registry.RegStringRead("", "soid", "")

            If RegistrationCode = "" Then
                Return False
            Else
                If OrderNumber = "" Then
                    Return False
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

        Try

            ' The LCase calls have no effect on the result, because GenerateRegCode upper-cases
            ' both arguments before use.
            If GenerateRegCode(LCase(OrderNumber), LCase(Common.MD5((SecretFree())))) = RegistrationCode Then
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

        Return False
    End Function

    Function isREGISTEREDFull() As Boolean
        Dim RegistrationCode As String
        Dim OrderNumber As String

        Try

            RegistrationCode = Replace(Registry.RegStringRead("", "sreg", ""), "-", "")
            OrderNumber = Registry.RegStringRead("", "soid", "")

            If RegistrationCode = "" Then
                Return False
            Else
                If OrderNumber = "" Then
                    Return False
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

        Try

            If GenerateRegCode(LCase(OrderNumber), LCase(Common.MD5((SecretPro())))) = RegistrationCode Then
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

        Return False
    End Function

    Function SecretFree()
        Return "YOUR_FREE_SECRET"
    End Function

    Function SecretPro()
        Return "YOUR_PRO_SECRET"
    End Function
#End Region


    ''' <summary>
    ''' Makes a 24-hex-digit code. The name is cut or padded with "X" to exactly 12 characters, each
    ''' character is XORed with the password character at a cycling position, each result is written
    ''' as two hex digits, and then every digit pair is swapped. For example, "A" (&amp;H41) XOR "1"
    ''' (&amp;H31) = &amp;H70, which becomes "70" and then "07". Names shorter than 5 characters
    ''' return "INVALID EMAIL".
    ''' </summary>
    Function GenerateRegCode(ByVal UserName As String, ByVal Password As String) As String
        Dim x As Long
        Dim y As Long
        Dim Temp As String
        Dim Temp2 As String
        Dim Temp3 As String
        Dim I As Long

        If Len(UserName) < 5 Then
            GenerateRegCode = "INVALID EMAIL"
            Exit Function
        End If

        x = 1

        Temp = ""
        Temp2 = ""
        UserName = UCase(UserName)
        Password = UCase(Password)
        If Len(UserName) > 12 Then
            UserName = Microsoft.VisualBasic.Left(UserName, 12)
        Else
            Select Case Len(UserName)
                Case 5
                    UserName = UserName & "XXXXXXX"
                Case 6
                    UserName = UserName & "XXXXXX"
                Case 7
                    UserName = UserName & "XXXXX"
                Case 8
                    UserName = UserName & "XXXX"
                Case 9
                    UserName = UserName & "XXX"
                Case 10
                    UserName = UserName & "XX"
                Case 11
                    UserName = UserName & "X"
                Case 12
                    UserName = UserName & ""
            End Select
        End If
        For y = 1 To Len(UserName)
            ' x runs from 1 to Len(Password) and wraps back to 1, so a password shorter than 12
            ' characters is reused.
            Temp3 = Hex$(Asc(Mid$(UserName, y, 1)) Xor Asc(Mid$(Password, x, 1)))
            ' Padding, such as &HA to "0A", keeps every character at exactly two digits, which the
            ' pair swap below relies on.
            If Len(Temp3) < 2 Then Temp3 = "0" & Temp3
            Temp = Temp & Temp3
            x = x + 1
            If x > Len(Password) Then x = 1
        Next y

        I = 0
        ' Temp always has an even length, so adding two characters per pass reaches exactly
        ' Len(Temp). Each pass appends digit 2I before digit 2I-1.
        While Not Len(Temp2) = Len(Temp)
            I = I + 1
            Temp2 = Temp2 & Mid$(Temp, I * 2, 1) & Mid$(Temp, ((I * 2) - 1), 1)

        End While


        GenerateRegCode = Temp2
    End Function

End Module
