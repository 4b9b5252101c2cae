' Builds a payment summary for one order from two database reads: per-tender totals summed from
' its Payment rows, then change, tips, discount, charge and pay status from its OrderHeader row.
' GetPayment fills and returns a new cPayment rather than the instance it is called on, and
' CreditCard totals the four card tenders from that result. Both reads share the OleDBCon
' connection, opening and closing it in turn.
Imports System.Data.OleDb

Public Class cPayment
    ''' <summary>
    ''' Per-tender totals summed from Payment rows; each stays 0 when the order has no rows of that
    ''' type.
    ''' </summary>
    Public dCash As Double
    Public dMaster As Double
    Public dVisa As Double
    Public dCheck As Double
    Public dDiscover As Double
    Public dAmex As Double
    Public dCoupon As Double
    Public dVIP As Double
    Public dGift As Double
    Public dChange As Double
    Public dTips As Double
    Public dDiscount As Double
    Public dCharge As Double
    Public sPayStatus As String
    ''' <summary>
    ''' One text entry per card payment row with a non-null f2 value, prefixed with the card type.
    ''' </summary>
    Public aCreditCardDetail As New ArrayList
    ''' <summary>
    ''' Shared by all instances and replaced on each query in GetPayment.
    ''' </summary>
    Private Shared cmd As OleDbCommand

    Public Function GetPayment(ByVal sOrderDate As String, ByVal iOrderId As Integer) As cPayment
        Dim oPayment As cPayment = New cPayment
        Dim sPayType As String

        sSQL = "SELECT * FROM Payment WHERE OrderId=? AND OrderDate=?"
        Dim dr As OleDbDataReader
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            ' OleDb matches ? placeholders by position, so OrderId must be added before OrderDate;
            ' the names given here are ignored.
            cmd.Parameters.AddWithValue("@OrderId", iOrderId)
            cmd.Parameters.AddWithValue("@OrderDate", sOrderDate)
            dr = cmd.ExecuteReader()
            ' Several rows of the same tender add into one total; rows with a null amount add
            ' nothing, and pay types not listed below are ignored.
            While dr.Read
                ' Appending an empty string turns a DBNull PayType into an empty string, which
                ' matches no case.
                sPayType = dr("PayType") & ""
                Select Case sPayType
                    Case "Cash"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dCash += CDbl(dr("Amt"))
                        End If
                    Case "Visa"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dVisa += CDbl(dr("Amt"))
                        End If
                        If Not dr("f2") Is DBNull.Value Then
                            oPayment.aCreditCardDetail.Add("Visa TroutD " & dr("f2") & "")
                        End If
                    Case "Amex"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dAmex += CDbl(dr("Amt"))
                        End If
                        If Not dr("f2") Is DBNull.Value Then
                            oPayment.aCreditCardDetail.Add("Amex TroutD " & dr("f2") & "")
                        End If
                    Case "Discover"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dDiscover += CDbl(dr("Amt"))
                        End If
                        If Not dr("f2") Is DBNull.Value Then
                            oPayment.aCreditCardDetail.Add("Discover TroutD " & dr("f2") & "")
                        End If
                    Case "Master"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dMaster += CDbl(dr("Amt"))
                        End If
                        If Not dr("f2") Is DBNull.Value Then
                            oPayment.aCreditCardDetail.Add("Master TroutD " & dr("f2") & "")
                        End If
                    Case "Gift"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dGift += CDbl(dr("Amt"))
                        End If
                    Case "Check"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dCheck += CDbl(dr("Amt"))
                        End If
                    Case "Coupon"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dCoupon += CDbl(dr("Amt"))
                        End If
                    Case "VIP"
                        If Not dr("Amt") Is DBNull.Value Then
                            oPayment.dVIP += CDbl(dr("Amt"))
                        End If
                End Select
            End While
        Catch ex As Exception
            ' A failed read is shown in a message box and the totals gathered so far are kept; the
            ' Finally block closes the connection either way.
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try

        ' This second read runs even if the first failed; only the first matching header row is
        ' used, and its amounts are rounded to two decimals.
        sSQL = "SELECT * FROM OrderHeader WHERE OrderId=? AND OrderDate=?"
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@OrderId", iOrderId)
            cmd.Parameters.AddWithValue("@OrderDate", sOrderDate)
            dr = cmd.ExecuteReader()
            If dr.Read Then
                If Not dr("Change") Is DBNull.Value Then
                    oPayment.dChange = Math.Round(CDbl(dr("Change")), 2)
                End If
                If Not dr("Tips") Is DBNull.Value Then
                    oPayment.dTips = Math.Round(CDbl(dr("Tips")), 2)
                End If
                If Not dr("Discount") Is DBNull.Value Then
                    oPayment.dDiscount = Math.Round(CDbl(dr("Discount")), 2)
                End If
                If Not dr("Charge") Is DBNull.Value Then
                    oPayment.dCharge = Math.Round(CDbl(dr("Charge")), 2)
                End If
                ' Appending an empty string gives an empty status when the column is null.
                oPayment.sPayStatus = dr("PayStatus") & ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try

        Return oPayment
    End Function

    ''' <summary>
    ''' Card tenders only, rounded to two decimals: Visa 12.50 plus Master 7.25 gives 19.75, while
    ''' cash, check, gift, coupon and VIP amounts are left out.
    ''' </summary>
    Public ReadOnly Property CreditCard() As Double
        Get
            Return Math.Round(dMaster + dVisa + dAmex + dDiscover, 2)
        End Get
    End Property
End Class
