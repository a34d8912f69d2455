' Runs a parts lookup form over an Access database, reached through OleDb with one shared
' connection Con, one adapter da that each query replaces, and one DataSet ds whose named tables
' hold each query's rows. Form1_Load opens the connection, fills the lookup tables and binds the
' lists, using a Tag of 0 or test.Text of 0 to stop their change handlers from running during
' binding. Selection handlers then re-query systems and products into ds and copy the rows into
' grids and list boxes. Because Fill appends to an existing table, each refresh clears its table
' before filling it. The Submittals region builds the system and product lists from checked
' categories, then merges their PDF files into one document with iTextSharp.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the items whose check state is not Unchecked: the state converts to True for any
    ''' nonzero value, so Indeterminate items count as well as Checked ones. An empty list gives 0,
    ''' and both callers only test for zero against more than zero.
    ''' </summary>
    Private Function CountChecked(ByVal mylist As CheckedListBox) As Integer
        Dim count As Integer
        count = 0

        For h As Integer = 0 To mylist.Items.Count - 1
            If mylist.GetItemCheckState(h) Then
                count += 1
            End If
        Next
        Return count
    End Function
    ''' <summary>
    ''' Rebuilds ListSystems from the checked sub-categories of the selected main category. The
    ''' HAVING clause comes from syscode.Text, so with no sub-category items the filter left over
    ''' from earlier is reused; Form1_Load starts it at like '%'.
    ''' </summary>
    Sub FindSubmitSystems()
        If CheckSub.Items.Count > 0 Then
            ' The filter is built as a chain of like clauses, one per checked item, each ending in
            ' an open quote that the next item or the final x closes.
            syscode.Text = "like '"
            For x As Byte = 0 To CheckSub.Items.Count - 1
                If CheckSub.GetItemCheckState(x) = CheckState.Checked Then
                    ' Main code and sub-code are joined as text. For example, a main code of 3 and
                    ' a sub-code of 12 give 312, which adds like '312%' to the filter.
                    code.Text = ListPenetrating.SelectedValue & Getcode(CheckSub.GetItemText(CheckSub.Items(x)))
                    syscode.Text = syscode.Text & code.Text & "%' or Submit_systems.code Like '"
                End If
            Next
            ' The x closes the last open quote. With nothing checked, the whole filter is just
            ' like 'x'.
            syscode.Text = syscode.Text & "x'"
        End If
        Dim sSql As String
        sSql = "SELECT Systems.System FROM Submit_systems INNER JOIN Systems ON Submit_systems.systems = Systems.id GROUP BY Submit_systems.code, Systems.System HAVING Submit_systems.code " & syscode.Text & " ORDER BY Systems.System"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)

        If Not (ds.Tables("sys") Is Nothing) Then
            ds.Tables("sys").Clear()
        End If

        ' The sys table already exists from Form1_Load with its doc column, so Fill adds System as
        ' a second column. This is why each row is read through Item(1).
        da.Fill(ds, "sys")

        ListSystems.Items.Clear()
        If ds.Tables("sys").Rows.Count > 0 Then
            For b As Integer = 0 To ds.Tables("sys").Rows.Count - 1
                ListSystems.Items.Add(ds.Tables("sys").Rows(b).Item(1))

            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the first column of the first sub-category row whose category equals x. At least one
    ''' row must match, or Rows(0) fails.
    ''' </summary>
    Function Getcode(ByVal x As String) As Integer
        Dim sSql As String
        sSql = "select * from  submit_sub_categories where category= ?"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", x)
        da.Fill(ds, "temp")
        Getcode = ds.Tables("temp").Rows(0).Item(0)
        ' Emptying temp after each lookup makes Rows(0) the current row on the next call.
        ds.Tables("temp").Clear()
        ds.Tables("temp").Dispose()
    End Function


    ''' <summary>
    ''' Appends every page of the file at sInFilePath to oPdfDoc, in page order, each on its own
    ''' page sized to the source page. The document must already be open, and the writer must belong
    ''' to it.
    ''' </summary>
    Public Sub AddPdf(ByVal sInFilePath As String, ByRef oPdfDoc As Document, ByRef oPdfWriter As PdfWriter)
        Dim oPdfContByte As PdfContentByte = oPdfWriter.DirectContent

        Dim oPdfReader As PdfReader = New PdfReader(sInFilePath)  'Open the input PDF 
        Dim iPageCount As Integer = oPdfReader.NumberOfPages
        For X As Integer = 1 To iPageCount
            Dim iPageRotation As Integer = oPdfReader.GetPageRotation(X) 'Get page X's rotation 
            Dim oPdfImportedPage As PdfImportedPage = oPdfWriter.GetImportedPage(oPdfReader, X) 'get pdf pageby param
            oPdfDoc.SetPageSize(oPdfReader.GetPageSizeWithRotation(X))  'Get size and rotation of page x (remember X)
            oPdfDoc.NewPage()  'add new page and import page 
            ' For a page turned 90 or 270 degrees, the matrix (0, -1, 1, 0) with a vertical offset
            ' of the page height turns the content back upright on the rotated page size. Every
            ' other page is placed unchanged.
            If iPageRotation = 90 Or iPageRotation = 270 Then
                oPdfContByte.AddTemplate(oPdfImportedPage, 0, -1.0F, 1.0F, 0, 0, oPdfReader.GetPageSizeWithRotation(X).Height)
            Else
                oPdfContByte.AddTemplate(oPdfImportedPage, 1.0F, 0, 0, 1.0F, 0, 0)
            End If
        Next
        ' The imported pages are written out now, so the input file can be closed.
        oPdfWriter.FreeReader(oPdfReader)
        oPdfReader.Close()
    End Sub

    ''' <summary>
    ''' Lists the products used by systems whose code begins with TestCode.Text. A product may be a
    ''' system's first product or its second, so two queries are run. Product id 1 is left out by
    ''' both queries.
    ''' </summary>
    Private Sub findProduct()
        Dim sSql As String
        Dim x1 As Integer
        Dim duplicate As Boolean = False
        sSql = "SELECT Product.id, Product.Product, product.document, product.safety FROM Product INNER JOIN (Systems INNER JOIN Systems_Code ON Systems.id= Systems_Code.Sustem_id) ON Product.id = Systems.Product_id where Systems_Code.Code like ? GROUP BY Product.id, Product.Product, product.document, product.safety having product.id<> 1;"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", TestCode.Text & "%")

        If Not (ds.Tables("products") Is Nothing) Then
            ds.Tables("products").Clear()
        End If

        ' x1 and x2 count the rows each query added. The second Fill appends to the same products
        ' table, so one product can appear twice.
        x1 = da.Fill(ds, "products")
        sSql = "SELECT Product.id, Product.Product, product.document, product.safety FROM Product INNER JOIN (Systems INNER JOIN Systems_Code ON Systems.id = Systems_Code.Sustem_id) ON Product.id = Systems.Product2_id where Systems_Code.Code like ? GROUP BY Product.id, Product.Product,product.document, product.safety having product.id<> 1;"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", TestCode.Text & "%")
        Dim x2 As Integer = da.Fill(ds, "products")

        ListProd.Items.Clear()
        ' Row 0, from either query, is handled here, which is why the loop below starts at 1.
        If x1 + x2 > 0 Then
            ListProd.Items.Add(ds.Tables("products").Rows(0).Item(0) & " " & ds.Tables("products").Rows(0).Item(1))
        Else
            ListProd.Items.Add("No product available")
        End If
        ' A row is listed only if no earlier row has the same id. For example, ids 4, 7, 4 list 4
        ' and 7 once each.
        For v As Integer = 1 To ds.Tables("products").Rows.Count - 1
            For n As Integer = 0 To v - 1
                If ds.Tables("products").Rows(v).Item(0) = ds.Tables("products").Rows(n).Item(0) Then
                    duplicate = True
                    Exit For
                End If
            Next
            If Not duplicate Then
                ListProd.Items.Add(ds.Tables("products").Rows(v).Item(0) & " " & ds.Tables("products").Rows(v).Item(1))
            End If
            duplicate = False
        Next
    End Sub

    ''' <summary>
    ''' code is an SQL fragment of quoted system names joined by or systems.system =, as built by
    ''' FindCheckedProducts. The matching products are appended to ListProducts, and their safety
    ''' files are appended to ListSafety at the same indexes.
    ''' </summary>
    Private Sub findSubmitProduct(ByVal code As String)
        Dim sSql As String
        Dim x1 As Integer
        Dim duplicate As Boolean = False
        sSql = "SELECT Product.id, Product.Product, product.document, product.safety FROM Product INNER JOIN Systems  ON Product.id = Systems.Product_id where systems.system = " & code & "GROUP BY Product.id, Product.Product, product.document, product.safety having product.id<> 1;"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)

        If Not (ds.Tables("products") Is Nothing) Then
            ds.Tables("products").Clear()
        End If

        x1 = da.Fill(ds, "products")
        sSql = "SELECT Product.id, Product.Product, product.document, product.safety FROM Product INNER JOIN Systems  ON Product.id = Systems.Product2_id where systems.system = " & code & "GROUP BY Product.id, Product.Product, product.document, product.safety having product.id<> 1;"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        Dim x2 As Integer = da.Fill(ds, "products")

        ' Unlike findProduct, an empty result adds no placeholder item here.
        If x1 + x2 > 0 Then
            ListProducts.Items.Add(ds.Tables("products").Rows(0).Item(1))
        End If
        For v As Integer = 1 To ds.Tables("products").Rows.Count - 1
            For n As Integer = 0 To v - 1
                If ds.Tables("products").Rows(v).Item(0) = ds.Tables("products").Rows(n).Item(0) Then
                    duplicate = True
                    Exit For
                End If
            Next
            If Not duplicate Then
                ListProducts.Items.Add(ds.Tables("products").Rows(v).Item(1))
            End If
            duplicate = False
        Next
        ' Only the products that this call added get their MSDS, and the prod table holds only
        ' this call's rows.
        Dim first As Integer = ListSafety.Items.Count
        ' Each Fill appends the one safety value for that product name to prod, so row x - first
        ' is the row just read. For example, with first = 0 and products A and B, A's value is row
        ' 0 and B's is row 1. This holds only while each name matches exactly one product row.
        For x As Integer = first To ListProducts.Items.Count - 1
            sSql = "select safety from product where product.product= ?"
            da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
            da.SelectCommand.Parameters.AddWithValue("?", ListProducts.Items(x))
            da.Fill(ds, "prod")
            ListSafety.Items.Add(ds.Tables("prod").Rows(x - first).Item(0))
        Next
        ' Emptying prod here lets the next call count its rows from 0 again.
        If Not IsNothing(ds.Tables("prod")) Then
            ds.Tables("prod").Clear()
            ds.Tables("prod").Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Fills DtgridSys with one row per system whose code begins with TestCode.Text, shows the
    ''' count in NbOfSys, and returns the number of rows Fill added. A caller that gets 0 shows the
    ''' Soon row instead.
    ''' </summary>
    Private Function FindSystems() As Integer
        Dim sSql As String
        Dim found, hashAt As Integer
        ' Column 1 is the product name, or both names joined by a comma when the system has a
        ' second product. A Product2_id of 1 stands for no second product. Columns 2 to 7 are the
        ' system details, and column 8 is Doc.
        sSql = "SELECT Systems.System, IIf([Systems]![Product2_id]=1,[Product]![Product],[Product]![Product] & ', ' & [Product_1]![Product]) AS [Product Name], Systems.[Pipe Size], Systems.Description, Systems.Insulation, Systems.[Sealant Depth], Systems.[Max Hole size], Systems.[Backing Material], Systems.Doc FROM (Product INNER JOIN (Systems_Code INNER JOIN Systems ON Systems_Code.Sustem_id = Systems.id) ON Product.id = Systems.Product_id) INNER JOIN Product AS Product_1 ON Systems.Product2_id = Product_1.id  WHERE Systems_Code.Code Like ? GROUP BY Systems.System, IIf([Systems]![Product2_id]=1,[Product]![Product],[Product]![Product] & ', ' & [Product_1]![Product]), Systems.[Pipe Size], Systems.Description, Systems.Insulation, Systems.[Sealant Depth], Systems.[Max Hole size], Systems.[Backing Material], Systems.Doc "
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", TestCode.Text & "%")

        If Not (ds.Tables("systems") Is Nothing) Then
            ds.Tables("systems").Clear()
        End If

        found = da.Fill(ds, "systems")

        DtgridSys.Rows.Clear()
        For w As Integer = 0 To ds.Tables("systems").Rows.Count - 1
            DtgridSys.Rows.Add()
            DtgridSys.Item(0, w).Value = ds.Tables("systems").Rows(w).Item(0)
            DtgridSys.Item(1, w).Value = ds.Tables("systems").Rows(w).Item(1)
            DtgridSys.Item(2, w).Value = ds.Tables("systems").Rows(w).Item(2)
            DtgridSys.Item(3, w).Value = ds.Tables("systems").Rows(w).Item(3)
            DtgridSys.Item(4, w).Value = ds.Tables("systems").Rows(w).Item(4)
            DtgridSys.Item(5, w).Value = ds.Tables("systems").Rows(w).Item(5)
            DtgridSys.Item(6, w).Value = ds.Tables("systems").Rows(w).Item(6)
            DtgridSys.Item(7, w).Value = ds.Tables("systems").Rows(w).Item(7)
            ' The text before the first '#' is taken as the file name under c:\renrilia\. A
            ' non-null Doc must contain '#': with none, InStr gives 0 and Left gets -1, which
            ' throws.
            If Not IsDBNull(ds.Tables("systems").Rows(w).Item(8)) Then
                hashAt = InStr(ds.Tables("systems").Rows(w).Item(8), "#")
                DtgridSys.Item(8, w).Value = "c:\renrilia\" & Strings.Left(ds.Tables("systems").Rows(w).Item(8), hashAt - 1)
            End If
            DtgridSys.Item(9, w).Value = System.Drawing.Image.FromFile("c:\renrilia\pdf_icon.jpg")
            ' Row 0's image cell is set editable again, since FillSoon makes it read-only and the
            ' click handler ignores read-only cells.
            DtgridSys.Item(9, 0).ReadOnly = False
        Next

        NbOfSys.Text = ds.Tables("systems").Rows.Count
        Return found

    End Function
    ''' <summary>
    ''' Fills DTgridChooseProd with the systems that use the product selected in ListChooseProd as
    ''' either their first or second product, shows the count in cnbofsys, and returns the number of
    ''' rows added.
    ''' </summary>
    Private Function FindSystemsProduct() As Integer
        Dim sSql As String
        Dim found As Integer
        Dim hashAt As Integer
        sSql = "SELECT Systems.System, Systems.[Pipe Size],Systems.[description], Systems.Insulation, Systems.[Sealant Depth], Systems.[Max Hole size], Systems.[Backing Material], Systems.Doc, Product.id, Product_1.id FROM (Product INNER JOIN Systems ON Product.id = Systems.Product_id) INNER JOIN Product AS Product_1 ON Systems.Product2_id = Product_1.id GROUP BY Systems.System, Systems.[Pipe Size],Systems.[description], Systems.Insulation, Systems.[Sealant Depth], Systems.[Max Hole size], Systems.[Backing Material], Systems.Doc, Product.id, Product_1.id HAVING Product.id = ? Or Product_1.id = ?"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        ' OleDb parameters are matched by position, so the same id is added twice, once for each
        ' question mark in the HAVING clause.
        da.SelectCommand.Parameters.AddWithValue("?", ListChooseProd.SelectedValue)
        da.SelectCommand.Parameters.AddWithValue("?", ListChooseProd.SelectedValue)

        If Not (ds.Tables("Prodsystems") Is Nothing) Then
            ds.Tables("Prodsystems").Clear()
        End If

        found = da.Fill(ds, "Prodsystems")

        DTgridChooseProd.Rows.Clear()
        For w As Integer = 0 To ds.Tables("Prodsystems").Rows.Count - 1
            DTgridChooseProd.Rows.Add()
            DTgridChooseProd.Item(0, w).Value = ds.Tables("Prodsystems").Rows(w).Item(0)
            DTgridChooseProd.Item(1, w).Value = ds.Tables("Prodsystems").Rows(w).Item(1)
            DTgridChooseProd.Item(2, w).Value = ds.Tables("Prodsystems").Rows(w).Item(2)
            DTgridChooseProd.Item(3, w).Value = ds.Tables("Prodsystems").Rows(w).Item(3)
            DTgridChooseProd.Item(4, w).Value = ds.Tables("Prodsystems").Rows(w).Item(4)
            DTgridChooseProd.Item(5, w).Value = ds.Tables("Prodsystems").Rows(w).Item(5)
            DTgridChooseProd.Item(6, w).Value = ds.Tables("Prodsystems").Rows(w).Item(6)
            If Not IsDBNull(ds.Tables("Prodsystems").Rows(w).Item(7)) Then
                hashAt = InStr(ds.Tables("Prodsystems").Rows(w).Item(7), "#")
                ' Grid column 7 gets the path, and column 8 holds the icon that opens it.
                DTgridChooseProd.Item(7, w).Value = "c:\renrilia\" & Strings.Left(ds.Tables("Prodsystems").Rows(w).Item(7), hashAt - 1)
            End If
            DTgridChooseProd.Item(8, w).Value = System.Drawing.Image.FromFile("c:\renrilia\pdf_icon.jpg")
            DTgridChooseProd.Item(8, 0).ReadOnly = False
        Next
        cnbofsys.Text = ds.Tables("Prodsystems").Rows.Count
        Return found
    End Function

    ''' <summary>
    ''' Adds a placeholder row reading Soon to DtgridSys. Callers first empty the grid or find no
    ''' systems.
    ''' </summary>
    Private Sub FillSoon()
        DtgridSys.Rows.Add()
        DtgridSys.Item(0, 0).Value = "Soon"
        DtgridSys.Item(1, 0).Value = "Soon"
        DtgridSys.Item(2, 0).Value = "Soon"
        DtgridSys.Item(3, 0).Value = "Soon"
        DtgridSys.Item(4, 0).Value = "Soon"
        DtgridSys.Item(5, 0).Value = "Soon"
        DtgridSys.Item(6, 0).Value = "Soon"
        DtgridSys.Item(7, 0).Value = "Soon"
        DtgridSys.Item(8, 0).Value = "Soon"
        DtgridSys.Item(9, 0).Value = System.Drawing.Image.FromFile("c:\renrilia\pdf_icon.jpg")
        ' The read-only image stops the click handler from trying to open Soon as a file.
        DtgridSys.Item(9, 0).ReadOnly = True
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.No Then
            ' Answering No keeps the form open; the connection is closed only on Yes.
            e.Cancel = True
        Else
            da.Dispose()
            Con.Close()
            Con.Dispose()
        End If
    End Sub
    Private Sub Form1_ImeModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ImeModeChanged

    End Sub
    ''' <summary>
    ''' Opens the connection and loads every lookup list. Binding a DataSource raises
    ''' SelectedIndexChanged, so each list's guard (Tag or test.Text) is set to block its handler
    ''' until binding is done.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x, hashAt, systemCount As Integer
        Dim sSql As String

        ' While test.Text is 0, the cmBPenetrating handler skips its type-combo block during
        ' binding.
        test.Text = 0
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\renrilia\teamdata.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Con.ConnectionString = connectionString
        Con.Open()

        sSql = "select * from penetrating order by description"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.Fill(ds, "penetrating")

        sSql = "select * from submit_main_categories where code <> 1 order by category"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.Fill(ds, "penetrating1")

        cmBPenetrating.DataSource = ds.Tables("penetrating")
        cmBPenetrating.DisplayMember = "description"
        cmBPenetrating.ValueMember = "id"

        ' Tag is the guard read by ListPenetrating_SelectedIndexChanged. It is set back to 1 once
        ' the list is bound.
        ListPenetrating.Tag = 0
        ListPenetrating.DataSource = ds.Tables("penetrating1")
        ListPenetrating.DisplayMember = "category"
        ListPenetrating.ValueMember = "code"
        ListPenetrating.Tag = 1

        sSql = "select * from type"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.Fill(ds, "type")

        test.Text = -1
        sSql = "select doc from systems"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        ' This fill creates the sys table with its doc column, and FindSubmitSystems later reuses
        ' it.
        da.Fill(ds, "sys")
        systemCount = ds.Tables("sys").Rows.Count


        sSql = "select * from product where id <>1"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.Fill(ds, "chooseprod")

        ListChooseProd.Tag = 0
        ListChooseProd.DataSource = ds.Tables("chooseprod")
        ListChooseProd.DisplayMember = "product"
        ListChooseProd.ValueMember = "id"
        ListChooseProd.Tag = 1


        ' ListChooseDoc and ListChooseSafety are filled in the row order of chooseprod, the table
        ' bound to ListChooseProd, so the same index points to the same product in all three
        ' lists. The document column must contain '#', since the text before it is kept.
        For x = 0 To ds.Tables("chooseprod").Rows.Count - 1
            hashAt = InStr(ds.Tables("chooseprod").Rows(x).Item(2), "#")
            ListChooseDoc.Items.Add(Strings.Left(ds.Tables("chooseprod").Rows(x).Item(2), hashAt - 1))
            ListChooseSafety.Items.Add(ds.Tables("chooseprod").Rows(x).Item(3))
        Next
        ' An empty systems table shows the Soon row.
        If systemCount = 0 Then
            FillSoon()
        End If

        Timer1.Start()

        findProduct()
        ListSystems.SelectedIndex = -1
        ' Starts the submittal filter so that it matches every code.
        syscode.Text = "like '%'"

        sSql = "select id, product from product where id=6 or id=7 or id=5 or id=2 order by product;"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.Fill(ds, "calcProd")

        ListCalcProd.Tag = 0
        ' DataSet table names are looked up without regard to case, so calcprod finds the calcProd
        ' table filled above.
        ListCalcProd.DataSource = ds.Tables("calcprod")
        ListCalcProd.DisplayMember = "product"
        ListCalcProd.ValueMember = "id"
        ListCalcProd.Tag = 1
    End Sub
    Private Sub CmbLevel6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub CmbLevel7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' The Document image is the last column and the hidden column before it holds the path. The
    ''' "Soon" row's image is read-only and opens nothing.
    ''' </summary>
    Private Sub DtgridSys_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DtgridSys.CellContentClick, DTgridChooseProd.CellContentClick
        Dim grid As DataGridView = sender
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = grid.Columns.Count - 1 AndAlso Not grid.Item(e.ColumnIndex, e.RowIndex).ReadOnly Then
            ' The hidden column holds the full path built by FindSystems or FindSystemsProduct.
            ' Process.Start opens it with the program set for that file type.
            Process.Start(grid.Item(e.ColumnIndex - 1, e.RowIndex).Value)
        End If
    End Sub
    Private Sub shAllBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shAllBtn.Click
        ' An empty code matches every system code.
        TestCode.Text = ""
        FindSystems()
        findProduct()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub ListProd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As PopupEventArgs)

    End Sub

    Private Sub ListProd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click, Button7.Click
        ' ListChooseDoc and ListChooseSafety are in step with ListChooseProd.
        Dim files As ListBox = If(sender Is Button2, ListChooseDoc, ListChooseSafety)
        Process.Start("c:\renrilia\" & files.Items(ListChooseProd.SelectedIndex))
    End Sub
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, Button6.Click, Button8.Click, Button9.Click
        Close()
    End Sub
    ''' <summary>
    ''' Refreshes the type combo and the system and product views for the selected penetrating item.
    ''' The type block runs only after loading, and only while TestCode.Text is neither 9 nor %.
    ''' </summary>
    Private Sub cmBPenetrating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmBPenetrating.SelectedIndexChanged
        Dim choices As Integer
        Dim sSql As String
        test2.Text = 0

        If test.Text <> 0 And TestCode.Text <> "9" And TestCode.Text <> "%" Then
            If cmBPenetrating.SelectedValue <> 9 Then
                typelbl.Visible = True
                CmbType.Visible = True
            Else
                typelbl.Visible = False
                CmbType.Visible = False
            End If
            subtypelbl.Visible = False
            CmbSubType.Visible = False
            Level4lbl.Visible = False
            CmbLevel4.Visible = False
            level5Lbl.Visible = False
            Cmblevel5.Visible = False
            level6Lbl.Visible = False
            CmbLevel6.Visible = False
            level7Lbl.Visible = False
            CmbLevel7.Visible = False

            sSql = "select * from type"
            da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
            ' Filling and then clearing type leaves the table empty but still bound, so the map
            ' query below fills it from scratch.
            da.Fill(ds, "type")

            ds.Tables("type").Clear()

            ' The selected id becomes TestCode.Text, the code prefix for FindSystems and
            ' findProduct. For example, id 4 searches for codes like 4%.
            test.Text = cmBPenetrating.SelectedValue
            TestCode.Text = test.Text


            sSql = "SELECT Map.type_id, Type.Description FROM [Map] INNER JOIN [Type] ON Map.type_id = Type.id where penetrating_id= " & CInt(test.Text) & " GROUP BY Map.type_id, Type.Description order by Type.Description;"
            da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
            choices = da.Fill(ds, "type")
            CmbType.DataSource = ds.Tables("type")
            CmbType.DisplayMember = "description"
            CmbType.ValueMember = "type_id"

            ' With only one type to choose, the combo and its label stay hidden.
            If choices = 1 Then
                typelbl.Visible = False
                CmbType.Visible = False
            End If
            ' Ids 2, 3 and 6 ask for a fire-rated assembly instead of a type.
            If Not cmBPenetrating.SelectedValue = 2 AndAlso Not cmBPenetrating.SelectedValue = 3 AndAlso Not cmBPenetrating.SelectedValue = 6 Then
                typelbl.Text = "Select Type:"
            Else
                typelbl.Text = "Select a fire rated assembly:"
            End If
        End If


        test2.Text = -1
        ' The systems grid and product list are refreshed on every change, including the ones
        ' raised during binding in Form1_Load.
        If FindSystems() = 0 Then
            FillSoon()
        End If
        findProduct()

    End Sub

    ''' <summary>
    ''' ListProd items read "id name": the product's description or MSDS is the file that the
    ''' Products tab opens for the product of that name.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click, Button4.Click
        Dim files As ListBox = If(sender Is Button3, ListChooseDoc, ListChooseSafety)
        ' The id and the space are cut off. For example, 12 Sealant X becomes Sealant X.
        Process.Start(ProductFile(Mid(ListProd.Text, InStr(ListProd.Text, " ") + 1), files))
    End Sub

    ''' <summary>
    ''' The file of the product of that name: files is ListChooseDoc or ListChooseSafety, which are
    ''' in step with ListChooseProd.
    ''' </summary>
    Private Function ProductFile(ByVal name As String, ByVal files As ListBox) As String
        ' FindStringExact finds the name among ListChooseProd's displayed product names without
        ' regard to case, and that index picks the file name from files.
        Return "c:\renrilia\" & files.Items(ListChooseProd.FindStringExact(name))
    End Function

    Private Sub ListChooseProd_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListChooseProd.SelectedIndexChanged
        ' Tag is 0 while Form1_Load binds the list.
        If ListChooseProd.Tag = 1 Then FindSystemsProduct()
    End Sub

#Region "Submittals"
    Private Sub ListPenetrating_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListPenetrating.SelectedIndexChanged
        ' Tag is 0 while Form1_Load binds the list, before it has made the sys table.
        If ListPenetrating.Tag <> 1 Then Exit Sub
        Dim sSql As String
        sSql = "select category from submit_sub_categories where main_code = ? order by category"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", ListPenetrating.SelectedValue)
        If Not (ds.Tables("subcategories") Is Nothing) Then
            ds.Tables("subcategories").Clear()
        End If
        da.Fill(ds, "subcategories")
        ' Clearing the items also clears their checks, so FindSubmitSystems then builds the like
        ' 'x' filter.
        CheckSub.Items.Clear()
        For Each row As DataRow In ds.Tables("subcategories").Rows
            CheckSub.Items.Add(row.Item(0))
        Next
        FindSubmitSystems()
        FindCheckedProducts()
    End Sub

    ''' <summary>
    ''' ItemCheck comes before the check state changes, so the lists are refreshed once it has.
    ''' </summary>
    Private Sub CheckSub_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles CheckSub.ItemCheck, ListSystems.ItemCheck
        ' Only a change of sub-category alters the systems list. Both kinds of change alter the
        ' products, and the posted calls run in the order they were posted, systems first.
        If sender Is CheckSub Then
            BeginInvoke(New MethodInvoker(AddressOf FindSubmitSystems))
        End If
        BeginInvoke(New MethodInvoker(AddressOf FindCheckedProducts))
    End Sub

    Private Sub FindCheckedProducts()
        ListProducts.Items.Clear()
        ListSafety.Items.Clear()
        ' Both lists are emptied first, so findSubmitProduct starts at index 0 in each. For
        ' example, checked systems A and B pass 'A' or systems.system = 'B'.
        If CountChecked(ListSystems) > 0 Then
            ' One call names every checked system, so a product that several of them use is
            ' listed once.
            findSubmitProduct("'" & String.Join("' or systems.system = '", ListSystems.CheckedItems.Cast(Of Object)) & "'")
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged
        ' CheckBox1 drives CheckSub, CheckBox2 drives ListSystems, and CheckBox3 drives
        ' ListProducts. Each SetItemChecked on the first two raises ItemCheck, which queues one
        ' refresh per item.
        Dim list As CheckedListBox = If(sender Is CheckBox1, CheckSub, If(sender Is CheckBox2, ListSystems, ListProducts))
        For x As Integer = 0 To list.Items.Count - 1
            list.SetItemChecked(x, sender.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Returns the document path of the first system row with that name: c:\renrilia\ followed by
    ''' the Doc text before its first '#'. The table is cleared before filling so that Rows(0)
    ''' belongs to this call.
    ''' </summary>
    Private Function SystemDoc(ByVal sys As Object) As String
        Dim sSql As String
        Dim doc As String
        sSql = "select doc from systems where system = ?"
        da = New System.Data.OleDb.OleDbDataAdapter(sSql, Con)
        da.SelectCommand.Parameters.AddWithValue("?", sys)
        If Not (ds.Tables("systemDoc") Is Nothing) Then
            ds.Tables("systemDoc").Clear()
        End If
        da.Fill(ds, "systemDoc")
        doc = ds.Tables("systemDoc").Rows(0).Item(0)
        Return "c:\renrilia\" & Strings.Left(doc, InStr(doc, "#") - 1)
    End Function

    Private Sub ListSystems_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListSystems.DoubleClick
        ' SelectedItem is the system name, as shown in the list.
        Process.Start(SystemDoc(ListSystems.SelectedItem))
    End Sub

    ''' <summary>
    ''' One PDF of the checked systems' documents, then the checked products' descriptions, then,
    ''' with "Include MSDS", their MSDS.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        If CountChecked(ListSystems) = 0 Then
            MsgBox("Please select at least one system.", MsgBoxStyle.Exclamation, "Submittal")
            Exit Sub
        End If
        ' The folder that Label27 names.
        Dim sFile As String = "c:\Renrilia\Pdf\Submittal.pdf"
        ' CreateDirectory does nothing when the folder already exists.
        IO.Directory.CreateDirectory("c:\Renrilia\Pdf")
        Dim oPdfDoc As New Document()
        ' FileMode.Create replaces any earlier Submittal.pdf.
        Using oStream As New IO.FileStream(sFile, IO.FileMode.Create)
            Dim oPdfWriter As PdfWriter = PdfWriter.GetInstance(oPdfDoc, oStream)
            oPdfDoc.Open()
            For Each sys As Object In ListSystems.CheckedItems
                AddPdf(SystemDoc(sys), oPdfDoc, oPdfWriter)
            Next
            ' Each checked product name is turned into its description file through
            ' ListChooseProd.
            For Each x As Integer In ListProducts.CheckedIndices
                AddPdf(ProductFile(ListProducts.Items(x), ListChooseDoc), oPdfDoc, oPdfWriter)
            Next
            If msdsChk.Checked Then
                ' ListSafety was filled in the same order as ListProducts, so index x gives that
                ' product's MSDS file.
                For Each x As Integer In ListProducts.CheckedIndices
                    AddPdf("c:\renrilia\" & ListSafety.Items(x), oPdfDoc, oPdfWriter)
                Next
            End If
            ' Closing the document writes out the finished PDF, so it must happen inside the Using
            ' block, before the stream is disposed.
            oPdfDoc.Close()
        End Using
        MsgBox("The submittal was created: " & sFile, MsgBoxStyle.Information, "Submittal")
    End Sub
#End Region

End Class
