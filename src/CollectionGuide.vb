' Builds and prints a collection guide for one staff member, listing the outstanding balances of
' the parties in that member's areas, grouped by area. PrepareList rebuilds two scratch tables in
' the database. CLP holds a computed balance per party, and tblRep holds an area heading row
' followed by that area's parties within the entered balance range. PrepareList then loads tblRep
' into dtRepMain. PrintPageHandler draws a two-column grid on each page and walks dtRepMain using
' the shared RowIndex and PN fields, so PrepareList must run before any printing, as both buttons
' do.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class CollectionGuide
    Dim curdate As Date
    Dim prn As New Printing.PrintDocument
    ''' <summary>
    ''' Page number drawn in each page header, advanced and reset by PrintPageHandler.
    ''' </summary>
    Dim PN As Integer
    ''' <summary>
    ''' The finished report rows in print order, read page by page by PrintPageHandler.
    ''' </summary>
    Dim dtRepMain As DataTable
    ''' <summary>
    ''' Each call drops and recreates CLP and tblRep, so every preview or print starts from empty
    ''' tables filled for the current agent and range.
    ''' </summary>
    Private Sub PrepareList()
        ReOpenCon(cn)
        Dim drRep As System.Data.OleDb.OleDbDataReader
        Dim strsql As String
        strsql = "drop table CLP;"
        cmd = New OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        strsql = "CREATE TABLE [CLP]([AreaCode] Number NOT NULL,[AreaName] String  NOT NULL,[AreaNo] Number NOT NULL,	[PUId] Number NULL,	[Pid] Number NULL,[PartyName] Text  NULL,	[Balance] Number NULL)"
        cmd = New OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        ' Each party row carries its area code twice, as AreaCode and AreaNo. The
        ' IIf(Count(*)=0,0,...) wrappers give 0 for a party with no subscriptions or no
        ' collections instead of Null, so the subtraction still yields a balance.
        strsql = "Insert into CLP select b.AreaCode,b.AreaName,b.AreaCode as AreaNo,a.PartyUniqueId as PUId,a.PartyId as Pid,a.PartyName,"
        ' Balance is opening balance plus all subscriptions minus all collections, e.g. 500 + 1200
        ' - 900 = 800.
        strsql += " (a.OpeningBalance)+(select IIf(Count(*)=0,0,Sum(Subscription)) from CMonSubs where PartyUniqueid=a.partyUniqueId)-(select IIf(Count(*)=0,0,Sum(ColAmount)) from CMCollection where PartyUniqueid=a.partyUniqueId) as Balance"
        ' Only parties in areas assigned to the staff member chosen in cmbagent are kept; its
        ' selected value is the Staff_id bound in the load handler.
        strsql = strsql & " from PartyDetails a,AreaDetails b where b.AreaCode=a.AreaNo and  b.Staff_Id=" & cmbagent.SelectedValue & " Order by a.PartyId;"
        cmd = New OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        cmd = New OleDbCommand("drop table TBLREP", cn)
        cmd.ExecuteNonQuery()
        ' The autoincrement Coumlid records insertion order, which the final select sorts on, so
        ' each heading is followed by its own parties.
        strsql = " CREATE TABLE  tblRep  (Coumlid   AUTOINCREMENT PRIMARY KEY ," _
             & "  PartyUniqueId  Text," _
             & "  PartyId  Text, AreaNo  Number," _
             & "  PartyName  Text, Balance  Number," _
             & "  Paid  Number   , PaidOn  Number," _
             & "  PartyUniqueId1  Number, PartyId1  Number," _
             & "  AreaNo1  Number, PartyName1  Text," _
             & "  Balance1  Number, Paid1  Number," _
             & "  PaidOn1  Number ); "
        cmd = New OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        Dim drCust As System.Data.OleDb.OleDbDataReader
        ReOpenCon(cn)
        ' Areas are picked by having any party with a positive balance, independently of the
        ' from/to range below, so an area heading is written even when none of its parties fall in
        ' that range.
        cmd = New OleDbCommand("select Distinct(AreaName),AreaNo from CLP  where Balance>0 order by  AreaNo", cn)
        Dim drArea As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim dtArea As New DataTable
        dtArea.Load(drArea)
        Dim i As Short
        For i = 1 To dtArea.Rows.Count
            Dim cmdIns As OleDb.OleDbCommand
            ReOpenCon(cn)
            With cmd
                .Connection = cn
                ' A heading row sets only PartyName, e.g. area 3 named East gives "3-East". Its
                ' PartyUniqueId stays Null, which is how PrintPageHandler tells headings from
                ' parties.
                .CommandText = "Insert into tblrep (PartyName) values (?)"
                .Parameters.AddWithValue("@PartyName", dtArea.Rows(i - 1).Item("AreaNo") & "-" & dtArea.Rows(i - 1).Item("AreaName"))
                .ExecuteNonQuery()
            End With
            ' Val reads the range boxes leniently: blank or non-numeric text gives 0, so an empty
            ' "to" box keeps only balances at or below 0.
            cmd = New OleDbCommand("select PUId,Pid,AreaNo,PartyName,Balance from CLP where Balance>= " & Val(txtfrom.Text) & " and balance<=" & Val(txtto.Text) & " and AreaNo=" & dtArea.Rows(i - 1).Item("AreaNo") & " order by PId", cn)
            drCust = cmd.ExecuteReader()
            While drCust.Read
                cmdIns = New OleDb.OleDbCommand("insert into tblrep(PartyUniqueid,PartyId,AreaNo,PartyName,Balance) values (" & drCust.Item("PUId") & "," & drCust.Item("pid") & "," & drCust.Item("AreaNo") & ",?," & drCust.Item("Balance") & ")", cn)
                cmdIns.Parameters.AddWithValue("@PartyName", "" & drCust.Item("PartyName"))
                cmdIns.ExecuteNonQuery()
            End While
        Next
        cmd = New OleDbCommand("select PartyUniqueId,PartyId,PartyName,Balance,Paid,Paidon,AreaNo from  tblrep order by coumlid", cn)
        drRep = cmd.ExecuteReader
        dtRepMain = New DataTable
        dtRepMain.Load(drRep)
        ' Start a fresh list at its first row on page 1.
        PN = 1
        RowIndex = 0
    End Sub
    ''' <summary>
    ''' Index of the next dtRepMain row to print, kept across PrintPage calls so pages continue from
    ''' each other.
    ''' </summary>
    Dim RowIndex As Integer
    ''' <summary>
    ''' A new document is built for each preview with one handler attached, so repeated previews
    ''' never stack handlers.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument

        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf PrintPageHandler
        Return pd
    End Function
    ''' <summary>
    ''' Runs once per page: draws the header and empty grid, then fills up to 95 rows starting at
    ''' RowIndex, and tells the printer whether another page follows.
    ''' </summary>
    Private Sub PrintPageHandler(ByVal sender As Object, ByVal args As Printing.PrintPageEventArgs)
        args.Graphics.DrawString("Page No:" & PN, New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 650, 75)
        args.Graphics.DrawString("Collection Agent Name :" & cmbagent.Text, New Font("Arial", 10, FontStyle.Regular), Brushes.Black, 70, 75)
        args.Graphics.DrawString("Collection Guide Printed on " & Date.Today, New Font("Tahoma", 10, FontStyle.Underline), Brushes.Black, 300, 50)
        ' The grid has two identical blocks, left from x 70 to 410 and right from 415 to 760, each
        ' with UID, ID, Name, Bal, Paid and Paid on columns. Vertical lines run from y 100 to
        ' 1075.
        args.Graphics.DrawString("UID", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 70, 100)
        args.Graphics.DrawLine(Pens.Gray, 70, 100, 410, 100)
        args.Graphics.DrawLine(Pens.Gray, 70, 100, 70, 1075)
        args.Graphics.DrawString("ID", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 110, 100)
        args.Graphics.DrawLine(Pens.Gray, 110, 100, 110, 1075)
        args.Graphics.DrawString("Name", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 150, 100)
        args.Graphics.DrawLine(Pens.Gray, 150, 100, 150, 1075)
        args.Graphics.DrawString("Bal", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 280, 100)
        args.Graphics.DrawLine(Pens.Gray, 280, 100, 280, 1075)
        args.Graphics.DrawString("Paid", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 330, 100)
        args.Graphics.DrawLine(Pens.Gray, 330, 100, 330, 1075)
        args.Graphics.DrawString("Paid on ", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 360, 100)
        args.Graphics.DrawLine(Pens.Gray, 360, 100, 360, 1075)
        args.Graphics.DrawLine(Pens.Gray, 410, 100, 410, 1075)
        args.Graphics.DrawLine(Pens.Gray, 70, 1075, 410, 1075)
        args.Graphics.DrawString("UID", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 420, 100)
        args.Graphics.DrawLine(Pens.Gray, 415, 100, 760, 100)
        args.Graphics.DrawLine(Pens.Gray, 415, 100, 415, 1075)
        args.Graphics.DrawString("ID", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 460, 100)
        args.Graphics.DrawLine(Pens.Gray, 460, 100, 460, 1075)
        args.Graphics.DrawString("Name", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 500, 100)
        args.Graphics.DrawLine(Pens.Gray, 500, 100, 500, 1075)
        args.Graphics.DrawString("Bal", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 630, 100)
        args.Graphics.DrawLine(Pens.Gray, 630, 100, 630, 1075)
        args.Graphics.DrawString("Paid", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 680, 100)
        args.Graphics.DrawLine(Pens.Gray, 680, 100, 680, 1075)
        args.Graphics.DrawString("Paid on ", New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 710, 100)
        args.Graphics.DrawLine(Pens.Gray, 710, 100, 710, 1075)
        args.Graphics.DrawLine(Pens.Gray, 760, 100, 760, 1075)
        args.Graphics.DrawLine(Pens.Gray, 415, 1075, 760, 1075)
        ' With an empty list only the grid is printed, and because RowIndex 0 is not less than 0
        ' the job ends after one page.
        If dtRepMain.Rows.Count > 0 Then
            Dim x As Double = 1
            Dim RowY As Integer
            Dim RowsOnPage As Double = 0
            ' RowsOnPage runs from 0 to 94, so a page holds at most 95 rows, and the loop also
            ' stops when the rows run out. RowIndex is not reset here, so the next page continues
            ' where this one ended.
            While RowsOnPage <= 94 And dtRepMain.Rows.Count - 1 >= RowIndex
                ' x from 1 to 48 fills the left block at y = 100 + x*20, from 120 to 1060. x from
                ' 49 to 95 fills the right block at y = 100 + (x-47)*20, so x=49 lands at 140 and
                ' x=95 at 1060.
                If x <= 48 Then
                    RowY = 100 + (x) * 20
                    args.Graphics.DrawLine(Pens.Gray, 70, RowY, 410, RowY)
                    ' A Null PartyUniqueId marks an area heading, drawn underlined in the Name
                    ' column. For a party row the name is read from PartyDetails for that row and
                    ' drawn in a smaller 7-point font.
                    If IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")) = False Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 70, 100 + (x) * 20)
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyId"), New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 110, 100 + (x) * 20)
                        ReOpenCon(cn)
                        cmd = New OleDbCommand("select PartyName from  PartyDetails where PartyUniqueId= " & dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), cn)
                        args.Graphics.DrawString(cmd.ExecuteScalar, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 150, 100 + (x) * 20 + 1)
                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), New Font("arial", 10, FontStyle.Underline), Brushes.Black, 150, 100 + (x) * 20 - 1)
                    End If

                    ' Heading rows have a Null balance, so their Bal cell stays blank.
                    If IsDBNull(dtRepMain.Rows(RowIndex).Item("Balance")) = False Then
                        Dim rstr As String
                        ' PadLeft pads the balance on the left to four characters and keeps a longer
                        ' one whole. With fixed-width Courier New this lines the values up on the
                        ' right, e.g. "800" becomes " 800".
                        rstr = CStr(dtRepMain.Rows(RowIndex).Item("Balance")).PadLeft(4)
                        args.Graphics.DrawString(rstr, New Font("Courier New", 10, FontStyle.Bold), Brushes.Black, 285, 100 + (x) * 20)
                    End If
                    RowIndex += 1
                Else
                    RowY = 100 + (x - 47) * 20
                    args.Graphics.DrawLine(Pens.Gray, 415, RowY, 760, RowY)
                    If IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")) = False Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 420, 100 + (x - 47) * 20)
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyId"), New Font("Tahoma", 10, FontStyle.Regular), Brushes.Black, 460, 100 + (x - 47) * 20)
                        ReOpenCon(cn)
                        cmd = New OleDbCommand("select PartyName from  PartyDetails where PartyUniqueId= " & dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), cn)
                        args.Graphics.DrawString(cmd.ExecuteScalar, New Font("arial", 7, FontStyle.Regular), Brushes.Black, 500, 100 + (x - 47) * 20)
                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), New Font("arial", 10, FontStyle.Underline), Brushes.Black, 500, 100 + (x - 47) * 20)
                    End If

                    If IsDBNull(dtRepMain.Rows(RowIndex).Item("Balance")) = False Then
                        Dim rstr As String
                        rstr = CStr(dtRepMain.Rows(RowIndex).Item("Balance")).PadLeft(4)
                        args.Graphics.DrawString(rstr, New Font("Courier New", 10, FontStyle.Bold), Brushes.Black, 630, 100 + (x - 47) * 20)

                    End If
                    RowIndex += 1
                End If
                x += 1
                RowsOnPage += 1
            End While
        End If
        ' PN advances only when another page follows, so each page header shows its own number.
        ' After the last page both start again, so a print from the preview has every row.
        If RowIndex < dtRepMain.Rows.Count Then
            args.HasMorePages = True
            PN += 1
        Else
            args.HasMorePages = False
            RowIndex = 0 : PN = 1
        End If
    End Sub
    ''' <summary>
    ''' OleDbConnection accepts a new ConnectionString only while closed, hence the close before
    ''' assigning it.
    ''' </summary>
    Private Sub CollectionGuide_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        Dim drStaff As System.Data.OleDb.OleDbDataReader
        ' Only active staff are listed, sorted by name; Staff_id becomes the value PrepareList
        ' filters areas by.
        cmd = New OleDbCommand("select Staff_id, Staff_Name from Staff_Details where isActive=True order by Staff_Name ", cn)
        drStaff = cmd.ExecuteReader()
        Dim dtStaff As New DataTable
        dtStaff.Load(drStaff)
        cmbagent.DataSource = dtStaff
        cmbagent.ValueMember = "Staff_id"
        cmbagent.DisplayMember = "Staff_Name"
    End Sub
    ''' <summary>
    ''' The list is rebuilt before the dialog asks the document for its pages.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        PrepareList()
        PPD.Document = PreparePrintDocument()
        PPD.WindowState = FormWindowState.Maximized
        PPD.ShowDialog()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrepareList()
        ' prn is one shared document reused across clicks. The handler is added before Print and
        ' removed afterwards, also after a caught error, so each click prints through exactly one
        ' handler.
        AddHandler prn.PrintPage, AddressOf PrintPageHandler
        Try
            prn.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        RemoveHandler prn.PrintPage, AddressOf PrintPageHandler
    End Sub
End Class
