' Stand-in for the SMS gateway program: checks and prints each SMS instead of sending it from a phone.
Namespace SMSGateway

    <Runtime.InteropServices.ProgId("SMSGateway.Sender")>
    Public Class Sender

        ' Takes a recipient only as [SMS:number]; returns 0 when the SMS is accepted, 1 when it is refused.
        Public Function SendSMS(message As String, recipient As String, flash As Boolean) As Integer
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(recipient, "^\[SMS:(\+?\d+)\]$")
            If Not m.Success Then Return 1
            Console.WriteLine("SMS to {0}{1}: {2}", m.Groups(1).Value, If(flash, " (flash)", ""), message)
            Return 0
        End Function
    End Class

End Namespace
