' Collects the payments recorded against one gift card. GetPayment runs two parameterized queries
' on the shared OleDBCon. The first sums amounts from table T2 into one field per tender, chosen
' by the text in column f2. The second reads change and pay status from the card's GiftCard row.
' Each query opens and closes the connection itself, so the connection must be closed when
' GetPayment is called. CreditCard then totals the four card tenders of the filled object.
Imports System.Data.OleDb
Public Class cGiftCardPayment
    Public dCash As Double
    Public dMaster As Double
    Public dVisa As Double
    Public dCheck As Double
    Public dDiscover As Double
    Public dAmex As Double
    Public dCoupon As Double
    Public dVIP As Double
    Public dGift As Double
    Public dDiscount As Double
    Public dChange As Double
    Public sPayStatus As String

    ''' <summary>
    ''' Shared by every call, so each query replaces the command left by the one before.
    ''' </summary>
    Private Shared cmd As OleDbCommand

    Public Shared Function GetPayment(ByVal sCardId As String) As cGiftCardPayment
        GetPayment = New cGiftCardPayment

        sSQL = "SELECT * FROM T2 WHERE f1=?"
        OleDBCon.Open()
        cmd = New OleDbCommand(sSQL, OleDBCon)
        ' OleDb binds ? placeholders by position, not by the "@f1" name, and a Nothing card id is
        ' sent as an empty string.
        cmd.Parameters.AddWithValue("@f1", If(sCardId, ""))
        Dim RW As OleDbDataReader
        Try
            RW = cmd.ExecuteReader

            While RW.Read
                ' Each matching row adds its f3 to the field named by its f2 text, so two Visa
                ' rows of 20 and 5 give dVisa 25; rows with a null f3, or an f2 outside these
                ' cases, add nothing.
                Select Case RW("f2")

                    Case "Cash"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dCash += RW("f3")
                        End If
                    Case "Visa"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dVisa += RW("f3")
                        End If
                    Case "Amex"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dAmex += RW("f3")
                        End If
                    Case "Discover"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dDiscover += RW("f3")
                        End If
                    Case "Master"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dMaster += RW("f3")
                        End If
                    Case "Gift"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dGift += RW("f3")
                        End If

                    Case "Check"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dCheck += RW("f3")
                        End If
                    Case "Coupon"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dCoupon += RW("f3")
                        End If
                    Case "VIP"
                        If RW("f3") Is DBNull.Value = False Then
                            GetPayment.dVIP += RW("f3")
                        End If
                End Select
            End While
        Catch ex As Exception
            ' Errors are only shown; the method still runs the second query and returns whatever
            ' totals were summed.
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
        sSQL = "SELECT * FROM GiftCard WHERE CardId=?"
        OleDBCon.Open()
        cmd = New OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@CardId", If(sCardId, ""))
        Try
            RW = cmd.ExecuteReader


            ' Only the first matching GiftCard row is read, and a null f5 becomes an empty string.
            If RW.Read Then
                If RW("f4") Is DBNull.Value = False Then
                    GetPayment.dChange = RW("f4") & ""
                End If
                GetPayment.sPayStatus = RW("f5") & ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Function
    Public ReadOnly Property CreditCard() As Double
        Get
            ' Cash, Check, Gift, Coupon and VIP are left out, so Master 10 and Visa 5.5 give 15.5.
            CreditCard = dMaster + dVisa + dAmex + dDiscover
        End Get
    End Property

End Class
