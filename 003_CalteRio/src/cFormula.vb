' Reads, adds and changes rows of the CustomerHairFormula table through OleDb, carrying one row at
' a time in a cFormula whose public fields mirror the table's text columns and yes/no flags.
' GetFormula copies a row into a new object, InsertFormula writes an object as a new row under a
' computed ID, Updateformula rewrites the row with the object's ID, and DupCusHairFormula only
' tests whether a row exists. All four use the shared OleDBCon connection and the Shared cmd
' field, opening the connection themselves and closing it before they return. Database errors are
' shown in a message box instead of being passed to the caller.
Imports System.Data.OleDb

''' <summary>
''' Several fields differ from their column names: bPermanent maps to Permanents, bHightLights to
''' Highlights, bOther to Other, and both Coms and Comments to Comments.
''' </summary>
Public Class cFormula
    Public HairCondRating As String
    Public HairCondRatingComment As String
    Public ScalpCondRating As String
    Public ScalpCondRatingComment As String

    Public Formula As String
    Public Product As String
    Public Color As String
    Public Coms As String
    Public OZ As String
    ''' <summary>
    ''' Despite its b prefix this holds the Other column as text, so assigning False to it stores
    ''' the string "False".
    ''' </summary>
    Public bOther As String
    Public LiftTime As String
    Public CusID As Integer
    ''' <summary>
    ''' Kept as text: GetFormula stores the column's string form and Updateformula writes that
    ''' string back, while InsertFormula ignores it and stores the current time.
    ''' </summary>
    Public DateTimeCreate As String
    Public ID As Integer
    Public Comments As String


    Public bNormal As Boolean
    Public bPorous As Boolean
    Public bExtraPorous As Boolean
    Public bFine As Boolean
    Public bMedium As Boolean
    Public bCoarse As Boolean
    Public bAcid As Boolean
    Public bAlkaline As Boolean
    Public bExothermic As Boolean
    Public bPermanent As Boolean
    Public bSemiPermanent As Boolean
    Public bBleached As Boolean
    Public bToned As Boolean
    Public bFrosted As Boolean
    Public bHightLights As Boolean
    Public bHennaBase As Boolean
    Public bMetallicBase As Boolean
    Public bSupper As Boolean
    Public bMild As Boolean
    Public bRegular As Boolean
    ''' <summary>
    ''' Shared by every instance and replaced by each method before use, so it only ever holds the
    ''' latest command.
    ''' </summary>
    Private Shared cmd As OleDb.OleDbCommand

    ''' <summary>
    ''' Always returns a new object, never Nothing; when no row has the ID the text fields come back
    ''' empty and the flags False.
    ''' </summary>
    Public Shared Function GetFormula(ByVal ID As String) As cFormula
        Dim hairFormula As New cFormula()
        Try
            Dim sql As String
            sql = "SELECT * FROM CustomerHairFormula WHERE ID = @ID"
            cmd = New OleDbCommand(sql, OleDBCon)
            ' OleDb binds parameters by position, not by name, so the missing @ does not matter
            ' for this single placeholder.
            cmd.Parameters.Add("ID", ID)
            OleDBCon.Open()
            ' SingleRow means only the first matching row is read.
            Dim rd As OleDbDataReader = cmd.ExecuteReader(System.Data.CommandBehavior.SingleRow)
            If rd.Read Then
                ' Concatenating with "" turns a DBNull column into an empty string instead of
                ' raising a cast error.
                hairFormula.HairCondRating = rd("HairCondRating") & ""
                hairFormula.HairCondRatingComment = rd("HairCondRatingComment") & ""
                hairFormula.ScalpCondRating = rd("ScalpCondRating") & ""
                hairFormula.ScalpCondRatingComment = rd("ScalpCondRatingComment") & ""
                hairFormula.Formula = rd("Formula") & ""
                hairFormula.Product = rd("Product") & ""
                hairFormula.Color = rd("Color") & ""
                hairFormula.Coms = rd("Comments") & ""
                ' Both fields get the same column, but InsertFormula and Updateformula write
                ' Comments, not Coms, so edits must go to Comments.
                hairFormula.Comments = hairFormula.Coms
                hairFormula.OZ = rd("OZ") & ""
                hairFormula.bOther = rd("Other") & ""
                hairFormula.LiftTime = rd("LiftTime") & ""
                hairFormula.DateTimeCreate = rd("DateTimeCreate") & ""

                hairFormula.CusID = NullToZero(rd("CusID"))
                hairFormula.ID = CType(rd("ID"), Integer)
                ' ID and the flags use CType directly, which throws on a null column; the Catch
                ' below then shows the error and the partly filled object is still returned.
                hairFormula.bNormal = CType(rd("Normal"), Boolean)
                hairFormula.bPorous = CType(rd("Porous"), Boolean)
                hairFormula.bExtraPorous = CType(rd("ExtraPorous"), Boolean)
                hairFormula.bFine = CType(rd("Fine"), Boolean)
                hairFormula.bMedium = CType(rd("Medium"), Boolean)
                hairFormula.bCoarse = CType(rd("Coarse"), Boolean)
                hairFormula.bAcid = CType(rd("Acid"), Boolean)
                hairFormula.bAlkaline = CType(rd("Alkaline"), Boolean)
                hairFormula.bExothermic = CType(rd("Exothermic"), Boolean)
                hairFormula.bPermanent = CType(rd("Permanents"), Boolean)
                hairFormula.bSemiPermanent = CType(rd("SemiPermanent"), Boolean)
                hairFormula.bBleached = CType(rd("Bleached"), Boolean)
                hairFormula.bToned = CType(rd("Toned"), Boolean)
                hairFormula.bFrosted = CType(rd("Frosted"), Boolean)
                hairFormula.bHightLights = CType(rd("Highlights"), Boolean)
                hairFormula.bHennaBase = CType(rd("HennaBase"), Boolean)
                hairFormula.bMetallicBase = CType(rd("MetallicBase"), Boolean)
                hairFormula.bSupper = CType(rd("Supper"), Boolean)
                hairFormula.bMild = CType(rd("Mild"), Boolean)
                hairFormula.bRegular = CType(rd("Regular"), Boolean)
            Else
                ' Comments is not set here and stays Nothing, and ID and CusID stay 0.
                hairFormula.HairCondRating = ""
                hairFormula.HairCondRatingComment = ""
                hairFormula.ScalpCondRating = ""
                hairFormula.ScalpCondRatingComment = ""
                hairFormula.Formula = ""
                hairFormula.Product = ""
                hairFormula.Color = ""
                hairFormula.Coms = ""
                hairFormula.OZ = ""
                hairFormula.bOther = False
                hairFormula.LiftTime = ""
                hairFormula.DateTimeCreate = ""
                hairFormula.bNormal = False
                hairFormula.bPorous = False
                hairFormula.bExtraPorous = False
                hairFormula.bFine = False
                hairFormula.bMedium = False
                hairFormula.bCoarse = False
                hairFormula.bAcid = False
                hairFormula.bAlkaline = False
                hairFormula.bExothermic = False
                hairFormula.bPermanent = False
                hairFormula.bSemiPermanent = False
                hairFormula.bBleached = False
                hairFormula.bToned = False
                hairFormula.bFrosted = False
                hairFormula.bHightLights = False
                hairFormula.bHennaBase = False
                hairFormula.bMetallicBase = False
                hairFormula.bSupper = False
                hairFormula.bMild = False
                hairFormula.bRegular = False
            End If
        Catch err As Exception
            MsgBox(err.ToString)
        Finally
            ' Runs on success and on error, so the connection is closed before the object is
            ' returned.
            OleDBCon.Close()
        End Try
        Return hairFormula
    End Function

    ''' <summary>
    ''' Returns the caller's CusID converted to text, not the new ID, and returns it even when the
    ''' insert failed.
    ''' </summary>
    Public Shared Function InsertFormula(ByVal formula As cFormula) As String
        Dim ID As Integer

        ' The new ID is one more than the highest ID. For example, if the latest row has ID 7,
        ' the new row gets ID 8. With no rows it gets 1.
        sSQL = "SELECT Top 1 * FROM CustomerHairFormula ORDER BY ID DESC"
        ' This lookup sits outside the Try, so an error here reaches the caller instead of the
        ' message box.
        OleDBCon.Open()
        cmd = New OleDbCommand(sSQL, OleDBCon)
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        If rd.Read Then
            ID = rd("ID") + 1
        Else
            ID = 1
        End If

        ' Closing the connection also ends the reader, so the connection can be opened again for
        ' the insert.
        OleDBCon.Close()
        Dim sql As String = "INSERT INTO CustomerHairFormula"
        ' Column order here, the VALUES order and the Add order below must all agree, because
        ' OleDb fills the placeholders in the order they appear.
        sql += "(HairCondRating,HairCondRatingComment,ScalpCondRating,ScalpCondRatingComment,Normal,Medium,Coarse,Permanents,SemiPermanent,Bleached,"
        sql += "Toned,Frosted,Highlights,HennaBase,MetallicBase,Other,Acid,Alkaline,"
        sql += "Exothermic,Formula,Supper,Mild,Regular,Product,OZ,"
        sql += "Color,LiftTime,Comments,CusID,Fine,"
        sql += "Porous,ExtraPorous,DateTimeCreate,ID)"
        sql += "VALUES(@HairCondRating,@HairCondRatingComment,@ScalpCondRating,@ScalpCondRatingComment,@Normal,@Medium,@Coarse,@Permanents,@SemiPermanent,@Bleached,"
        sql += "@Toned,@Frosted,@Highlights,@HennaBase,@MetallicBase,@Other,@Acid,@Alkaline,"
        sql += "@Exothermic,@Formula,@Supper,@Mild,@Regular,@Product,@OZ,"
        sql += "@Color,@LiftTime,@Comments,@CusID,@Fine,"
        sql += "@Porous,@ExtraPorous,@DateTimeCreate,@ID)"
        cmd = New OleDb.OleDbCommand(sql, OleDBCon)

        ' Each Add matches the placeholder at the same position; a new column needs its parameter
        ' added at the same place in all three lists.
        With cmd.Parameters
            .Add("@HairCondRating", formula.HairCondRating)
            .Add("@HairCondRatingComment", formula.HairCondRatingComment)
            .Add("@ScalpCondRating", formula.ScalpCondRating)
            .Add("@ScalpCondRatingComment", formula.ScalpCondRatingComment)
            .Add("@Normal", formula.bNormal)
            .Add("@Medium", formula.bMedium)
            .Add("@Coarse", formula.bCoarse)
            .Add("@Permanents", formula.bPermanent)
            .Add("@SemiPermanent", formula.bSemiPermanent)
            .Add("@Bleached", formula.bBleached)
            .Add("@Toned", formula.bToned)
            .Add("@Frosted", formula.bFrosted)
            .Add("@Highlights", formula.bHightLights)
            .Add("@HennaBase", formula.bHennaBase)
            .Add("@MetallicBase", formula.bMetallicBase)
            .Add("@Other", formula.bOther)
            .Add("@Acid", formula.bAcid)
            .Add("@Alkaline", formula.bAlkaline)
            .Add("@Exothermic", formula.bExothermic)
            .Add("@Formula", formula.Formula)
            .Add("@Supper", formula.bSupper)
            .Add("@Mild", formula.bMild)
            .Add("@Regular", formula.bRegular)
            .Add("@Product", formula.Product)
            .Add("@OZ", formula.OZ)
            .Add("@Color", formula.Color)
            .Add("@LiftTime", formula.LiftTime)
            ' Uses Comments, so text placed only in Coms is not saved.
            .Add("@Comments", formula.Comments)
            .Add("@CusID", formula.CusID)
            .Add("@Fine", formula.bFine)

            .Add("@Porous", formula.bPorous)
            .Add("@ExtraPorous", formula.bExtraPorous)

            ' The creation time is always the moment of insert, whatever formula.DateTimeCreate
            ' holds.
            .Add("@DateTimeCreate", DateTime.Now)
            ' Passed last because @ID is the last placeholder in the VALUES list.
            .Add("@ID", ID)
        End With
        Try
            OleDBCon.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        ' The Integer is converted to the String return type, e.g. CusID 42 returns "42".
        Return formula.CusID
    End Function

    ''' <summary>
    ''' Returns True once ExecuteNonQuery completes, even if no row has the ID; on an error the
    ''' return value keeps its default False. CusID is not in the SET list, so a formula's customer
    ''' never changes here.
    ''' </summary>
    Public Shared Function Updateformula(ByVal formula As cFormula) As Boolean
        'CustomerHairFormula
        Dim sql As String

        sql = "UPDATE CustomerHairFormula" & _
        " SET HairCondRating=@HairCondRating,HairCondRatingComment=@HairCondRatingComment,ScalpCondRating=@ScalpCondRating,ScalpCondRatingComment=@ScalpCondRatingComment,Normal=@Normal," & _
        "Medium=@Medium,Coarse=@Coarse,Permanents=@Permanents,SemiPermanent=@SemiPermanent,Bleached=@Bleached," & _
        "Toned=@Toned,Frosted=@Frosted,Highlights=@Highlights,HennaBase=@HennaBase,MetallicBase=@MetallicBase," & _
        "Other=@Other,Acid=@Acid,Alkaline=@Alkaline,Exothermic=@Exothermic,Formula=@Formula," & _
        "Supper=@Supper,Mild=@Mild,Regular=@Regular,Product=@Product,OZ=@OZ," & _
        "Color=@Color,LiftTime=@LiftTime,Comments=@Comments,Fine=@Fine," & _
        "Porous=@Porous,ExtraPorous=@ExtraPorous,DateTimeCreate=@DateTimeCreate Where ID=@ID"
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sql, OleDBCon)

            With cmd.Parameters
                ' Concatenating with "" turns a string field that was never set into empty text
                ' for the parameter.
                .Add("@HairCondRating", formula.HairCondRating & "")
                .Add("@HairCondRatingComment", formula.HairCondRatingComment & "")
                .Add("@ScalpCondRating", formula.ScalpCondRating & "")
                .Add("@ScalpCondRatingComment", formula.ScalpCondRatingComment & "")
                .Add("@Normal", formula.bNormal)
                .Add("@Medium", formula.bMedium)
                .Add("@Coarse", formula.bCoarse)
                .Add("@Permanents", formula.bPermanent)
                .Add("@SemiPermanent", formula.bSemiPermanent)
                .Add("@Bleached", formula.bBleached)
                .Add("@Toned", formula.bToned)
                .Add("@Frosted", formula.bFrosted)
                .Add("@Highlights", formula.bHightLights)
                .Add("@HennaBase", formula.bHennaBase)
                .Add("@MetallicBase", formula.bMetallicBase)
                ' bOther is already text, so this stores whatever string it holds, such as
                ' "False".
                .Add("@Other", formula.bOther & "")
                .Add("@Acid", formula.bAcid)
                .Add("@Alkaline", formula.bAlkaline)
                .Add("@Exothermic", formula.bExothermic)
                .Add("@Formula", formula.Formula & "")
                .Add("@Supper", formula.bSupper)
                .Add("@Mild", formula.bMild)
                .Add("@Regular", formula.bRegular)
                .Add("@Product", formula.Product & "")
                .Add("@OZ", formula.OZ & "")
                .Add("@Color", formula.Color & "")
                .Add("@LiftTime", formula.LiftTime & "")
                .Add("@Comments", formula.Comments & "")
                .Add("@Fine", formula.bFine)
                .Add("@Porous", formula.bPorous)
                .Add("@ExtraPorous", formula.bExtraPorous)
                ' Writes back the text read by GetFormula, so a record loaded that way keeps its
                ' original creation time.
                .Add("@DateTimeCreate", formula.DateTimeCreate & "")
                ' Last, to match the WHERE placeholder at the end of the statement.
                .Add("@ID", formula.ID)
            End With

            cmd.ExecuteNonQuery()
            Updateformula = True
        Catch ex As Exception
            MessageBox.Show(ex.ToString)

        Finally
            OleDBCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' An instance method, unlike the others, so it needs a cFormula to call it; True means a row
    ''' with this ID exists, and an error leaves the default False.
    ''' </summary>
    Public Function DupCusHairFormula(ByVal ID As Integer) As Boolean
        ' The Integer ID is placed straight into the SQL text, e.g. 5 gives "WHERE ID=5".
        sSQL = "SELECT * FROM CustomerHairFormula WHERE ID=" & ID
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            Dim rd As OleDbDataReader = cmd.ExecuteReader

            If rd.Read Then
                DupCusHairFormula = True
            Else

                DupCusHairFormula = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        ' Outside the Try, so the connection is closed after both a result and a caught error.
        OleDBCon.Close()
    End Function

End Class
