' Stand-in for the card processor that frmCredit sends a sale to, which is not here.
' It answers a sale from the card itself: a number of 13 to 19 digits that passes the Luhn check,
' of a brand taken from its prefix (Visa 4; Master 51-55 or 2221-2720; Amex 34 or 37; Discover
' 6011 or 65), not past the end of its expiry month (MMYY or MM/YY), for an amount above zero, is
' approved with a new transaction id (TroutD); anything else is declined with the reason.
Imports System.Text.RegularExpressions
Imports System.Threading

Namespace CardProcessing

    Public Class SaleResult
        Public ReadOnly Approved As Boolean
        Public ReadOnly CardName As String      ' "Visa", "Master", "Amex", "Discover", or "" for another prefix
        Public ReadOnly TroutD As String        ' the transaction id; "" when declined
        Public ReadOnly Message As String       ' "APPROVED" or "DECLINED: <reason>"

        Public Sub New(ByVal approved As Boolean, ByVal cardName As String, ByVal troutD As String, ByVal message As String)
            Me.Approved = approved
            Me.CardName = cardName
            Me.TroutD = troutD
            Me.Message = message
        End Sub
    End Class

    Public Class CardProcessor

        ' Transaction ids go up from the seconds since 2000 at start, so a later run gives later ids.
        Private Shared lastTroutD As Long = CLng((DateTime.Now - New DateTime(2000, 1, 1)).TotalSeconds)

        Public Shared Function Sale(ByVal cardNumber As String, ByVal expDate As String, ByVal amount As Double) As SaleResult
            Dim sNum As String = Digits(cardNumber)
            Dim sName As String = CardType(sNum)
            ' Spaces and dashes between the digits are allowed; any other character is not.
            If Not Regex.IsMatch(If(cardNumber, ""), "^[0-9 -]*$") OrElse sNum.Length < 13 OrElse sNum.Length > 19 OrElse Not Luhn(sNum) Then
                Return New SaleResult(False, sName, "", "DECLINED: INVALID CARD NUMBER")
            End If
            If sName = "" Then Return New SaleResult(False, sName, "", "DECLINED: CARD TYPE NOT ACCEPTED")

            Dim sExp As String = Digits(expDate)
            Dim iMonth As Integer = If(sExp.Length = 4, CInt(sExp.Substring(0, 2)), 0)
            If iMonth < 1 OrElse iMonth > 12 Then Return New SaleResult(False, sName, "", "DECLINED: INVALID EXPIRATION DATE")
            ' A card is good through the last day of its expiry month.
            Dim dEnd As DateTime = New DateTime(2000 + CInt(sExp.Substring(2, 2)), iMonth, 1).AddMonths(1)
            If DateTime.Today >= dEnd Then Return New SaleResult(False, sName, "", "DECLINED: CARD EXPIRED")

            If amount <= 0 Then Return New SaleResult(False, sName, "", "DECLINED: INVALID AMOUNT")
            Return New SaleResult(True, sName, Interlocked.Increment(lastTroutD).ToString(), "APPROVED")
        End Function

        ' The brand from the number's prefix, "" when it is none of the four.
        Public Shared Function CardType(ByVal cardNumber As String) As String
            Dim s As String = Digits(cardNumber)
            If s.StartsWith("4") Then Return "Visa"
            If s.Length >= 2 AndAlso CInt(s.Substring(0, 2)) >= 51 AndAlso CInt(s.Substring(0, 2)) <= 55 Then Return "Master"
            If s.Length >= 4 AndAlso CInt(s.Substring(0, 4)) >= 2221 AndAlso CInt(s.Substring(0, 4)) <= 2720 Then Return "Master"
            If s.StartsWith("34") OrElse s.StartsWith("37") Then Return "Amex"
            If s.StartsWith("6011") OrElse s.StartsWith("65") Then Return "Discover"
            Return ""
        End Function

        Private Shared Function Digits(ByVal s As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In If(s, "")
                If c >= "0"c AndAlso c <= "9"c Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        ' The Luhn check: doubling every second digit from the right, the digit sum is a multiple of 10.
        Private Shared Function Luhn(ByVal s As String) As Boolean
            Dim iSum As Integer = 0
            For i As Integer = 0 To s.Length - 1
                Dim d As Integer = AscW(s(s.Length - 1 - i)) - AscW("0"c)
                If i Mod 2 = 1 Then
                    d *= 2
                    If d > 9 Then d -= 9
                End If
                iSum += d
            Next
            Return iSum Mod 10 = 0
        End Function

    End Class

End Namespace
