' Runs a chain of dependent combo boxes in which each choice narrows the options in the next box,
' from the type box down to level 7. Each handler copies the chosen id into its text box (test2,
' test3 up to Test7), joins all ids so far into TestCode, and queries the Map table joined to
' SubType for rows matching every chosen id. It then binds that result to the next box and hides
' the boxes below it. The text boxes also act as guards: a handler zeroes the next level's box
' before binding, so the next handler skips its query while rows load, then sets it to -1 so real
' picks go through. Each handler ends with FindSystems, then FillSoon when FindSystems returns 0,
' and all but the last also call findProduct.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Level 3 code"
    Private Sub CmbType_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged

        ' Zeroing test3 makes CmbSubType's handler skip its query if binding CmbSubType below
        ' raises its SelectedIndexChanged; it is set to -1 at the end of this method.
        test3.Text = 0

        ' Levels 4 to 7 depend on the old type choice, so they are hidden until a new subtype is
        ' picked.
        Level4lbl.Visible = False
        CmbLevel4.Visible = False

        level5Lbl.Visible = False
        Cmblevel5.Visible = False

        level6Lbl.Visible = False
        CmbLevel6.Visible = False

        level7Lbl.Visible = False
        CmbLevel7.Visible = False

        ' Holds 0 only while CmbType is being rebound by the handler above it, so events raised
        ' during that binding do no query.
        If test2.Text <> 0 Then
            subtypelbl.Visible = True
            CmbSubType.Visible = True

            ' This throwaway fill makes sure a "Subtype" table exists in ds, so the Clear below
            ' does not fail on the first run.
            Dim sSql As String = "select * from type"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.Fill(ds, "Subtype")
            ' Fill appends to an existing table, so the old rows are removed first and the box
            ' shows only the new matches.
            ds.Tables("Subtype").Clear()
            test2.Text = CmbType.SelectedValue
            ' Ids are joined without separators; for example test "4" and test2 "13" give "413",
            ' which the Select Case below matches.
            TestCode.Text = test.Text & test2.Text
            ' The SubType table supplies the display text for every level, joined here on
            ' Map.subtype_id; the group by collapses Map rows that share the same choice so each
            ' option is listed once, sorted by name.
            sSql = "SELECT Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id, " & _
             "SubType.subType " & _
             "FROM SubType " & _
             "INNER JOIN Map ON SubType.id = Map.subtype_id " & _
             "WHERE Map.penetrating_id = ? And Map.type_id = ? " & _
             "group by Map.penetrating_id, " & _
            "Map.type_id, " & _
             "Map.subtype_id, " & _
             "SubType.subType " & _
             "order by SubType.subType" & _
            ";"

            da = New OleDb.OleDbDataAdapter(sSql, Con)
            ' OleDb binds each ? by position, so these values follow the WHERE clause order; CInt
            ' throws if a text box does not hold a number.
            da.SelectCommand.Parameters.AddWithValue("@penetrating_id", CInt(test.Text))
            da.SelectCommand.Parameters.AddWithValue("@type_id", CInt(test2.Text))
            Dim choices As Integer
            ' Fill returns the number of rows added, which is the number of options for this
            ' level.
            choices = da.Fill(ds, "Subtype")
            CmbSubType.DataSource = ds.Tables("Subtype")
            CmbSubType.DisplayMember = "subtype"
            CmbSubType.ValueMember = "subtype_id"
            ' With exactly one option the box is hidden, since its single row is already the
            ' selection; with zero rows it stays visible and empty.
            If choices = 1 Then
                subtypelbl.Visible = False
                CmbSubType.Visible = False
            End If

            ' The prompt wording depends on the full path of ids chosen so far, not just the last
            ' one.
            Select Case TestCode.Text
                Case "11", "413", "69", "610"
                    subtypelbl.Text = "Select an assembly type:"
                Case "411", "13", "14", "15", "16", "718"
                    subtypelbl.Text = "Select a fire rated assembly:"
                Case "514", "515", "516", "54"
                    subtypelbl.Text = "Insulation:"
                Case Else
                    subtypelbl.Text = "Select a type"
            End Select

        End If

        ' -1 lets later user changes in CmbSubType pass its guard.
        test3.Text = -1
        ' FillSoon runs only when FindSystems returns 0; findProduct runs in either case.
        If FindSystems() = 0 Then FillSoon()
        findProduct()


    End Sub
#End Region

#Region "Level 4 code"
    ''' <summary>
    ''' Same pattern as the type handler, one level down: reads the subtype choice and loads the
    ''' level 4 options.
    ''' </summary>
    Private Sub CmbSubType_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSubType.SelectedIndexChanged

        ' Keeps CmbLevel4's handler from querying while CmbLevel4 is rebound below.
        test4.Text = 0
        If test3.Text <> 0 Then
            level5Lbl.Visible = False
            Cmblevel5.Visible = False

            level6Lbl.Visible = False
            CmbLevel6.Visible = False

            level7Lbl.Visible = False
            CmbLevel7.Visible = False

            Level4lbl.Visible = True
            CmbLevel4.Visible = True
            ' Creates the "level4" table on first use so it can be cleared before the real fill.
            Dim sSql As String = "select * from type"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.Fill(ds, "level4")
            ds.Tables("level4").Clear()
            test3.Text = CmbSubType.SelectedValue
            ' For example ids 1, 2 and 3 give "123", which selects the fire rated assembly prompt
            ' below.
            TestCode.Text = test.Text & test2.Text & test3.Text

            ' Same query shape as level 3, joined on Map.level4_id and filtered by the three ids
            ' chosen so far.
            sSql = "SELECT Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
             "Map.level4_id, " & _
             "SubType.subType " & _
             "FROM SubType " & _
             "INNER JOIN Map ON SubType.id = Map.level4_id " & _
             "WHERE Map.penetrating_id = ? And Map.type_id = ? and Map.subtype_id= ? " & _
             "group by Map.penetrating_id, " & _
             "Map.type_id, " & _
            "Map.subtype_id," & _
            "Map.level4_id, " & _
             "SubType.subType " & _
            "order by SubType.subType" & _
            ";"


            da = New OleDb.OleDbDataAdapter(sSql, Con)
            ' Three values in the order of the three ? placeholders.
            da.SelectCommand.Parameters.AddWithValue("@penetrating_id", CInt(test.Text))
            da.SelectCommand.Parameters.AddWithValue("@type_id", CInt(test2.Text))
            da.SelectCommand.Parameters.AddWithValue("@subtype_id", CInt(test3.Text))
            Dim choices As Integer
            choices = da.Fill(ds, "level4")

            CmbLevel4.DataSource = ds.Tables("level4")
            CmbLevel4.DisplayMember = "subtype"
            CmbLevel4.ValueMember = "level4_id"
            ' A single option is taken without showing the box.
            If choices = 1 Then
                Level4lbl.Visible = False
                CmbLevel4.Visible = False
            End If

            Select Case TestCode.Text

                Case "123", "124", "125", "126", "51415", "51519", "51520", "51515", "5420", "5415", "51617", "51618", "51619", "51620", "51615", "71721", "71722", "71724", _
                "71725", "71726", "71921", "71922", "71926", "51532"
                    Level4lbl.Text = "Select a fire rated assembly:"
                Case "137", "138", "147", "148", "157", "158", "7187", "7188"
                    Level4lbl.Text = "Select an assembly type:"
                Case "71723", "71923"
                    Level4lbl.Text = "Insulation:"

                Case "4117", "4118"
                    Level4lbl.Text = "Select the minimum fire rating"

                Case Else
                    Level4lbl.Text = "Select a type:"
            End Select
        End If

        ' Opens CmbLevel4's guard for user selections.
        test4.Text = -1
        If FindSystems() = 0 Then FillSoon()
        findProduct()

    End Sub
#End Region

#Region "Level 5 code"
    ''' <summary>
    ''' Reads the level 4 choice and loads the level 5 options filtered by all four ids.
    ''' </summary>
    Private Sub CmbLevel4_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLevel4.SelectedIndexChanged

        ' Guards CmbLevel5's handler during the binding below.
        test5.Text = 0

        If test4.Text <> 0 Then
            level6Lbl.Visible = False
            CmbLevel6.Visible = False

            level7Lbl.Visible = False
            CmbLevel7.Visible = False

            level5Lbl.Visible = True
            Cmblevel5.Visible = True

            Dim sSql As String = "select * from type"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.Fill(ds, "level5")
            ' Empties rows left from a previous level 5 load.
            ds.Tables("level5").Clear()
            test4.Text = CmbLevel4.SelectedValue
            ' For example "5", "4", "20" and "7" give "54207", matched in the first case below.
            TestCode.Text = test.Text & test2.Text & test3.Text & test4.Text

            ' The group by lists level5_id along with the other columns so each distinct level 5
            ' choice gives one row.
            sSql = "SELECT Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
             "Map.level4_id," & _
             "Map.level5_id, " & _
             "SubType.subType " & _
             "FROM SubType " & _
             "INNER JOIN Map ON SubType.id = Map.level5_id " & _
             "WHERE Map.penetrating_id = ? And Map.type_id = ? and Map.subtype_id= ? and map.level4_id= ? " & _
             "group by Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
            "Map.level4_id, " & _
             "SubType.subType," & _
           "Map.level5_id " & _
            "order by SubType.subType" & _
            ";"

            ' The four AddWithValue calls must stay in the order of the placeholders in the query.
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.SelectCommand.Parameters.AddWithValue("@penetrating_id", CInt(test.Text))
            da.SelectCommand.Parameters.AddWithValue("@type_id", CInt(test2.Text))
            da.SelectCommand.Parameters.AddWithValue("@subtype_id", CInt(test3.Text))
            da.SelectCommand.Parameters.AddWithValue("@level4_id", CInt(test4.Text))
            Dim choices As Integer
            ' The row count decides below whether the box is shown.
            choices = da.Fill(ds, "level5")


            Cmblevel5.DataSource = ds.Tables("level5")
            Cmblevel5.DisplayMember = "subtype"
            Cmblevel5.ValueMember = "level5_id"
            If choices = 1 Then
                level5Lbl.Visible = False
                Cmblevel5.Visible = False
            End If

            ' Any code not listed falls to the fire rating prompt.
            Select Case TestCode.Text
                Case "1237", "1238", "1247", "514157", "514158", "515327", "515328", "515197", "515198", "515207", "515208", "515157", "515158", "54207", "54208", _
                 "54157", "54158", "516177", "516178", "516197", "516198", "516207", "516208", "516517", "516518", "717217", "717218", "717227", "717228", "7172319", _
                 "7172315", "717247", "717248", "717258", "719217", "719218", "719267", "719268", "516158", "516157"
                    level5Lbl.Text = "Select an assembly type:"
                Case "7192319", "7192315"
                    level5Lbl.Text = "Select a fire rated assembly:"

                Case Else
                    level5Lbl.Text = "Select the minimum fire rating:"
            End Select

        End If

        ' Lets user changes in Cmblevel5 through its guard.
        test5.Text = -1
        If FindSystems() = 0 Then FillSoon()
        findProduct()

    End Sub
#End Region

#Region "Level 6 code"
    ''' <summary>
    ''' Reads the level 5 choice and loads the level 6 options filtered by five ids.
    ''' </summary>
    Private Sub Cmblevel5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmblevel5.SelectedIndexChanged

        ' Stops CmbLevel6's handler from querying while CmbLevel6 is rebound.
        Test6.Text = 0
        If test5.Text <> 0 Then
            level7Lbl.Visible = False
            CmbLevel7.Visible = False

            level6Lbl.Visible = True
            CmbLevel6.Visible = True

            Dim sSql As String = "select * from type"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.Fill(ds, "level6")
            ' Clears old level 6 rows so they do not mix with the new result.
            ds.Tables("level6").Clear()
            test5.Text = Cmblevel5.SelectedValue
            ' Eight-digit codes such as "71723197" come from five ids joined in order.
            TestCode.Text = test.Text & test2.Text & test3.Text & test4.Text & test5.Text

            sSql = "SELECT Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
             "Map.level4_id," & _
             "Map.level5_id," & _
             "Map.level6_id, " & _
             "SubType.subType " & _
             "FROM SubType " & _
             "INNER JOIN Map ON SubType.id = Map.level6_id " & _
             "WHERE Map.penetrating_id = ? And Map.type_id = ? and Map.subtype_id= ? and map.level4_id= ? and map.level5_id= ? " & _
             "group by Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
            "Map.level4_id, " & _
             "SubType.subType," & _
           "Map.level5_id," & _
           "Map.level6_id " & _
            "order by SubType.subType" & _
            ";"

            ' Five positional values in the order of the WHERE clause.
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.SelectCommand.Parameters.AddWithValue("@penetrating_id", CInt(test.Text))
            da.SelectCommand.Parameters.AddWithValue("@type_id", CInt(test2.Text))
            da.SelectCommand.Parameters.AddWithValue("@subtype_id", CInt(test3.Text))
            da.SelectCommand.Parameters.AddWithValue("@level4_id", CInt(test4.Text))
            da.SelectCommand.Parameters.AddWithValue("@level5_id", CInt(test5.Text))
            Dim choices As Integer
            choices = da.Fill(ds, "level6")

            CmbLevel6.DataSource = ds.Tables("level6")
            CmbLevel6.DisplayMember = "subtype"
            CmbLevel6.ValueMember = "level6_id"

            ' A single row means there is nothing to choose, so the box stays hidden.
            If choices = 1 Then
                level6Lbl.Visible = False
                CmbLevel6.Visible = False
            End If
            Select Case TestCode.Text
                Case "71723197", "71723198", "71723157", "71723158", "71923197", "71923198", "71923157", "71923158"
                    level6Lbl.Text = "Select an assembly type:"
                Case Else
                    level6Lbl.Text = "Select the minimum fire rating:"
            End Select


        End If

        ' Re-enables CmbLevel6's handler for user changes.
        Test6.Text = -1
        If FindSystems() = 0 Then FillSoon()
        findProduct()
    End Sub
#End Region

#Region "Level 7 code"
    ''' <summary>
    ''' Reads the level 6 choice and loads the level 7 options filtered by six ids; level 7 keeps
    ''' one fixed prompt, so there is no Select Case here.
    ''' </summary>
    Private Sub CmbLevel6_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLevel6.SelectedIndexChanged

        ' Guards CmbLevel7's handler while CmbLevel7 is rebound below.
        Test7.Text = 0
        If Test6.Text <> 0 Then

            level7Lbl.Visible = True
            CmbLevel7.Visible = True
            Dim sSql As String = "select * from type"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.Fill(ds, "level7")
            ' Removes rows from an earlier level 7 load before the new fill.
            ds.Tables("level7").Clear()
            Test6.Text = CmbLevel6.SelectedValue
            TestCode.Text = test.Text & test2.Text & test3.Text & test4.Text & test5.Text & Test6.Text

            ' Joined on Map.level7_id and filtered by all six earlier ids.
            sSql = "SELECT Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
             "Map.level4_id," & _
             "Map.level5_id," & _
             "Map.level6_id," & _
             "Map.level7_id, " & _
             "SubType.subType " & _
             "FROM SubType " & _
             "INNER JOIN Map ON SubType.id = Map.level7_id " & _
             "WHERE Map.penetrating_id = ? And Map.type_id = ? and Map.subtype_id= ? and map.level4_id= ? and map.level5_id= ? and map.level6_id= ? " & _
              "group by Map.penetrating_id, " & _
             "Map.type_id, " & _
             "Map.subtype_id," & _
            "Map.level4_id, " & _
             "SubType.subType," & _
           "Map.level5_id," & _
      "Map.level6_id, " & _
           "Map.level7_id " & _
            "order by SubType.subType" & _
            ";"


            da = New OleDb.OleDbDataAdapter(sSql, Con)
            ' Six values matched by position to the six ? placeholders.
            da.SelectCommand.Parameters.AddWithValue("@penetrating_id", CInt(test.Text))
            da.SelectCommand.Parameters.AddWithValue("@type_id", CInt(test2.Text))
            da.SelectCommand.Parameters.AddWithValue("@subtype_id", CInt(test3.Text))
            da.SelectCommand.Parameters.AddWithValue("@level4_id", CInt(test4.Text))
            da.SelectCommand.Parameters.AddWithValue("@level5_id", CInt(test5.Text))
            da.SelectCommand.Parameters.AddWithValue("@level6_id", CInt(Test6.Text))
            Dim choices As Integer
            choices = da.Fill(ds, "level7")

            CmbLevel7.DataSource = ds.Tables("level7")
            CmbLevel7.DisplayMember = "subtype"
            CmbLevel7.ValueMember = "level7_id"

            ' With one row the box is hidden, since that row is already the choice.
            If choices = 1 Then
                level7Lbl.Visible = False
                CmbLevel7.Visible = False
            End If
        End If

        ' Opens the last handler's guard for user picks.
        Test7.Text = -1
        If FindSystems() = 0 Then FillSoon()
        findProduct()
    End Sub
#End Region
    ''' <summary>
    ''' Last level: no further box to fill, so it only records the id, rebuilds the full code and
    ''' searches again, without calling findProduct.
    ''' </summary>
    Private Sub CmbLevel7_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLevel7.SelectedIndexChanged

        ' Skipped while the level 6 handler is rebinding CmbLevel7, because Test7 is 0 then.
        If Test7.Text <> 0 Then
            Test7.Text = CmbLevel7.SelectedValue
            TestCode.Text = test.Text & test2.Text & test3.Text & test4.Text & test5.Text & Test6.Text & Test7.Text
            If FindSystems() = 0 Then FillSoon()
        End If
    End Sub
End Class
