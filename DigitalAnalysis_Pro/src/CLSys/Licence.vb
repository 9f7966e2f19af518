Imports System.Data.SqlClient

Namespace Global.CLSys.Licence

    ''' <summary>Registration of a new member on the server.</summary>
    Public Class Reg

        ''' <summary>
        ''' Stores the member through Mem_AddUser. Returns 0 when the user name or e-mail is taken,
        ''' -1 when this machine registered before, else the new member's id. The member gets the
        ''' period that Days, Weeks and Months give; a trial grants nothing.
        ''' </summary>
        Public Shared Function AddUSER(ByVal FullName As String, ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Mobile As String, ByVal Country As Integer, ByVal City As String, ByVal Info1 As String, ByVal Info2 As String, ByVal Info3 As String, ByVal TypeOfKey As Short, ByVal ConfirmCode As String, ByVal ProductID As Short, ByVal Count As String, ByVal Days As Short, ByVal Weeks As Short, ByVal Months As Short, ByVal Level As String, ByVal Notes As String, ByVal [Try] As Boolean, ByVal MachineID As String, ByVal BlockTrial As Boolean) As Integer
            Dim Cnn As New SqlClient.SqlConnection(Global.DigitalAnalysis_Pro.Client.ConnectionString)
            Dim Cmd As New SqlClient.SqlCommand("Mem_AddUser", Cnn)
            Dim p As New SqlClient.SqlParameter("@Result", SqlDbType.Int)
            p.Direction = ParameterDirection.Output
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.Parameters.Add("@FullName", FullName)
            Cmd.Parameters.Add("@UserName", UserName)
            Cmd.Parameters.Add("@Password", Password)
            Cmd.Parameters.Add("@Email", Email)
            Cmd.Parameters.Add("@Mobile", Mobile)
            Cmd.Parameters.Add("@Country", Country)
            Cmd.Parameters.Add("@City", City)
            Cmd.Parameters.Add("@Info1", Info1)
            Cmd.Parameters.Add("@Info2", Info2)
            Cmd.Parameters.Add("@Info3", Info3)
            Cmd.Parameters.Add("@TypeOfKey", TypeOfKey)
            Cmd.Parameters.Add("@ConfirmCode", ConfirmCode)
            Cmd.Parameters.Add("@ProductID", ProductID)
            Cmd.Parameters.Add("@Count", Count)
            Cmd.Parameters.Add("@Days", Days)
            Cmd.Parameters.Add("@Weeks", Weeks)
            Cmd.Parameters.Add("@Months", Months)
            Cmd.Parameters.Add("@Level", Level)
            Cmd.Parameters.Add("@Notes", Notes)
            Cmd.Parameters.Add("@Try", [Try])
            Cmd.Parameters.Add("@MachineID", MachineID)
            Cmd.Parameters.Add("@BlockTrial", BlockTrial)
            Cmd.Parameters.Add(p)
            Cnn.Open()
            Cmd.ExecuteNonQuery()
            Cnn.Close()
            Return p.Value
        End Function

        ''' <summary>A random code of Length letters and digits.</summary>
        Public Shared Function GenerateConfirmationCode(ByVal Length As Integer) As String
            Const Chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
            Dim r As New Random
            Dim Code As New System.Text.StringBuilder
            For i As Integer = 1 To Length
                Code.Append(Chars.Chars(r.Next(Chars.Length)))
            Next
            Return Code.ToString
        End Function
    End Class

    ''' <summary>This machine as the licence sees it.</summary>
    Public Class Client
        ''' <summary>The same machine id that the program's Client reads.</summary>
        Public Shared Function MachineInfo() As String
            Return Global.DigitalAnalysis_Pro.Client.MachineInfo()
        End Function
    End Class

End Namespace
