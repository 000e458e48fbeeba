Public Class Class_CheckRegiter

    ' The registered codes are listed in Register.txt beside the program, one code per line.
    Public Function VerifyRegister(ByVal code As String) As Boolean
        Dim registerFile As String = IO.Path.Combine(Application.StartupPath, "Register.txt")

        If String.IsNullOrEmpty(code) Then
            Return False
        End If

        For Each line As String In IO.File.ReadAllLines(registerFile)
            If line.Trim() = code Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
