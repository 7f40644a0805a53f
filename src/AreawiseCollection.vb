' Builds and prints a collection guide for one area: a list of parties with their outstanding
' balance, laid out in two blocks per page. Clicking a grid row chooses the area. Preview or Print
' then calls PrepareList, which rebuilds the scratch tables CLP and tblRep in the database and
' loads tblRep into dtRepMain. PrintPageHandler walks dtRepMain one page at a time, and the PN and
' RowIndex fields let each page continue where the last one stopped. The cn and cmd objects are
' not declared in this class, and each step reassigns cmd before it uses it.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Public Class AreawiseCollection

    Dim curdate As Date
    ''' <summary>
    ''' The one PrintDocument used by btnPrint. Its PrintPage handler is attached and removed around
    ''' each print so handlers do not pile up on it.
    ''' </summary>
    Dim prn As New PrintDocument

    ''' <summary>
    ''' Rebuilds tblRep as the ordered list that the pages print. For the chosen area it holds one
    ''' header row, whose PartyName is "AreaNo-AreaName" and whose PartyUniqueId is null, followed
    ''' by one row per party whose balance lies in the From–To range. PrintPageHandler uses the null
    ''' PartyUniqueId to tell header rows from party rows.
    ''' </summary>
    Private Sub PrepareList()

        ReOpenCon(cn)
        Dim strqrystring As String
        Dim dtrRep As OleDbDataReader
        Dim dtRep As DataTable
        Dim intIrow As Short

        ' Both scratch tables are dropped and recreated on every run. The drops are not guarded,
        ' so CLP and tblRep must already exist or ExecuteNonQuery throws before anything is
        ' rebuilt.
        strqrystring = "drop table CLP;"
        cmd = New OleDbCommand(strqrystring, cn)
        cmd.ExecuteNonQuery()

        strqrystring = "CREATE TABLE [CLP]([AreaCode] Number NOT NULL," & _
        "[AreaName] String  NOT NULL,[AreaNo] Number NOT NULL," & _
        vbTab & "[PUId] Number NULL," & vbTab & "[Pid] Number NULL,[PartyName] Text  NULL," & vbTab & "[Balance] Number NULL)"
        cmd = New OleDbCommand(strqrystring, cn)
        cmd.ExecuteNonQuery()

        ' CLP gets one row per party of the selected area, with AreaNo copied from AreaCode. Sum
        ' over no rows gives Null, so the IIf(Count(*)=0,0,...) terms turn a party with no
        ' subscriptions or collections into 0 instead of a Null Balance. Val returns 0 for empty
        ' or non-numeric txtAreaId text, so with no area clicked the filter becomes AreaCode = 0.
        strqrystring = "Insert into CLP select b.AreaCode,b.AreaName," & _
        "b.AreaCode as AreaNo,a.PartyUniqueId as PUId,a.PartyId as Pid,a.PartyName,"

        ' Balance is the opening balance plus all subscriptions minus all collections, for example
        ' 100 + 300 - 250 gives 150.
        strqrystring = strqrystring & " (a.OpeningBalance)+(select IIf(Count(*)=0,0,Sum(Subscription)) from CMonSubs where PartyUniqueid=a.partyUniqueId)-(select IIf(Count(*)=0,0,Sum(ColAmount)) from CMCollection where PartyUniqueid=a.partyUniqueId) as Balance"

        strqrystring = strqrystring & " from PartyDetails a,AreaDetails b where b.AreaCode=a.AreaNo and " & _
        " b.AreaCode=? Order by a.PartyId;"
        cmd = New OleDbCommand(strqrystring, cn)
        cmd.Parameters.AddWithValue("@AreaCode", Val(txtAreaId.Text))
        cmd.ExecuteNonQuery()

        cmd = New OleDbCommand("drop table TBLREP", cn)
        cmd.ExecuteNonQuery()
        ' Coumlid is an autoincrement key. Reading tblRep back by Coumlid therefore gives the
        ' insertion order: each area header followed by its parties.
        strqrystring = " CREATE TABLE  tblRep  (Coumlid   AUTOINCREMENT PRIMARY KEY ,"
        strqrystring = strqrystring & "  PartyUniqueId  Text,"
        strqrystring = strqrystring & "  PartyId  Text, AreaNo  Number,"
        strqrystring = strqrystring & "  PartyName  Text, Balance  Number,"
        strqrystring = strqrystring & "  Paid  Number   , PaidOn  Number,"
        strqrystring = strqrystring & "  PartyUniqueId1  Number, PartyId1  Number,"
        strqrystring = strqrystring & "  AreaNo1  Number, PartyName1  Text,"
        strqrystring = strqrystring & "  Balance1  Number, Paid1  Number,"
        strqrystring = strqrystring & "  PaidOn1  Number ); "
        cmd = New OleDbCommand(strqrystring, cn)
        cmd.ExecuteNonQuery()

        ReOpenCon(cn)

        ' Only areas that have at least one party with a positive balance get a header row and a
        ' pass of the loop. An area without one lists none of its parties, even if the From–To
        ' range would include them.
        cmd = New OleDbCommand("select Distinct(AreaName),AreaNo from CLP  where Balance>0 order by  AreaNo", cn)
        dtrRep = cmd.ExecuteReader
        dtRep = New DataTable
        dtRep.Load(dtrRep)

        ' The loop starts at 1 and indexes Rows(intIrow - 1), so it visits rows 0 to Count-1. With
        ' no rows it does not run, and tblRep stays empty.
        For intIrow = 1 To dtRep.Rows.Count
            ' On earlier passes cmd was replaced by the party query, so the connection, text and
            ' parameters are set again here for the header insert.
            cmd.Connection = cn
            cmd.CommandText = "Insert into tblrep (PartyName) values (?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@PartyName", dtRep.Rows(intIrow - 1).Item("AreaNo") & "-" & _
                              dtRep.Rows(intIrow - 1).Item("AreaName"))
            cmd.ExecuteNonQuery()

            ' Val turns empty text into 0, so with both boxes empty only balances of exactly 0 are
            ' listed. With From 100 and To 500, balances from 100 to 500 inclusive are kept.
            cmd = New OleDbCommand("select PUId,Pid,AreaNo,PartyName,Balance from CLP" & _
                  " where Balance>= " & Val(txtfrom.Text) & " and balance<=" & Val(txtto.Text) & _
                  " and AreaNo=" & dtRep.Rows(intIrow - 1).Item("AreaNo") & " order by PId", cn)

            Dim dtr As OleDbDataReader = cmd.ExecuteReader

            While dtr.Read()
                ' The numeric values are written straight into the SQL text, while PartyName goes
                ' through a parameter. Paid and PaidOn are not set, so they stay null in tblRep.
                Dim cmdins As New OleDbCommand("insert into tblrep(PartyUniqueid,PartyId,AreaNo,PartyName,Balance) values (" & _
                                           dtr.Item("PUId") & "," & _
                                           dtr.Item("pid") & "," & _
                                           dtr.Item("AreaNo") & ",?," & _
                                           dtr.Item("Balance") & ")", cn)
                cmdins.Parameters.AddWithValue("@PartyName", dtr.Item("PartyName").ToString())
                cmdins.ExecuteNonQuery()
            End While
            dtr.Close()

        Next

        ' The rows are read back in Coumlid order into dtRepMain, which is the only source
        ' PrintPageHandler draws from. dtRepMain is Nothing until PrepareList has run once.
        cmd = New OleDbCommand("select PartyUniqueId,PartyId,PartyName,Balance,Paid,Paidon,AreaNo" & _
        " from  tblrep order by coumlid", cn)
        dtrRep = cmd.ExecuteReader
        dtRepMain = New DataTable
        dtRepMain.Load(dtrRep)
        ' PrintPageHandler advances these and resets them after the last page, so a print from the
        ' preview starts again from the first row.
        PN = 1
        RowIndex = 0

    End Sub

    ''' <summary>
    ''' Returns a fresh PrintDocument for each preview, so its single PrintPage handler never stacks
    ''' with one left from an earlier preview.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf PrintPageHandler
        Return pd
    End Function


    Private dtRepMain As DataTable
    Private PN As Integer
    Private RowIndex As Integer
    ''' <summary>
    ''' PN and RowIndex are fields, not locals, because each PrintPage call continues where the
    ''' previous page stopped. PrepareList and the last page reset them.
    ''' </summary>
    Private Sub PrintPageHandler(ByVal sender As Object, _
      ByVal args As PrintPageEventArgs)

        ' The headings and the column grid are redrawn on every page. The left block spans x 70 to
        ' 410 and the right block 415 to 760. Each block has UID, ID, Name, Bal, Paid and Paid on
        ' columns whose lines run down to y 1075.
        args.Graphics.DrawString("Page No:" & (PN), _
        New Font("Tahoma", 10, FontStyle.Regular), _
        Brushes.Black, 650, 75)

        args.Graphics.DrawString("Area Name :" & txtAreaName.Text, _
        New Font("Arial", 10, FontStyle.Regular), _
        Brushes.Black, 70, 75)

        args.Graphics.DrawString("Collection Guide Printed on " & Date.Today(), _
        New Font("Tahoma", 10, FontStyle.Underline), _
        Brushes.Black, 300, 50)

        args.Graphics.DrawString("UID", _
        New Font("Tahoma", 10, FontStyle.Regular), _
       Brushes.Black, 70, 100)
        args.Graphics.DrawLine(Pens.Gray, 70, 100, 410, 100)
        args.Graphics.DrawLine(Pens.Gray, 70, 100, 70, 1075)
        args.Graphics.DrawString("ID", _
        New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 110, 100)
        args.Graphics.DrawLine(Pens.Gray, 110, 100, 110, 1075)

        args.Graphics.DrawString("Name", _
         New Font("Tahoma", 10, FontStyle.Regular), _
        Brushes.Black, 150, 100)
        args.Graphics.DrawLine(Pens.Gray, 150, 100, 150, 1075)
        args.Graphics.DrawString("Bal", _
       New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 280, 100)
        args.Graphics.DrawLine(Pens.Gray, 280, 100, 280, 1075)
        args.Graphics.DrawString("Paid", _
     New Font("Tahoma", 10, FontStyle.Regular), _
    Brushes.Black, 330, 100)
        args.Graphics.DrawLine(Pens.Gray, 330, 100, 330, 1075)
        args.Graphics.DrawString("Paid on ", _
       New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 360, 100)
        args.Graphics.DrawLine(Pens.Gray, 360, 100, 360, 1075)
        args.Graphics.DrawLine(Pens.Gray, 410, 100, 410, 1075)
        args.Graphics.DrawLine(Pens.Gray, 70, 1075, 410, 1075)

        args.Graphics.DrawString("UID", _
        New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 420, 100)
        args.Graphics.DrawLine(Pens.Gray, 415, 100, 760, 100)
        args.Graphics.DrawLine(Pens.Gray, 415, 100, 415, 1075)
        args.Graphics.DrawString("ID", _
        New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 460, 100)
        args.Graphics.DrawLine(Pens.Gray, 460, 100, 460, 1075)

        args.Graphics.DrawString("Name", _
         New Font("Tahoma", 10, FontStyle.Regular), _
        Brushes.Black, 500, 100)
        args.Graphics.DrawLine(Pens.Gray, 500, 100, 500, 1075)
        args.Graphics.DrawString("Bal", _
       New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 630, 100)
        args.Graphics.DrawLine(Pens.Gray, 630, 100, 630, 1075)
        args.Graphics.DrawString("Paid", _
     New Font("Tahoma", 10, FontStyle.Regular), _
    Brushes.Black, 680, 100)
        args.Graphics.DrawLine(Pens.Gray, 680, 100, 680, 1075)
        args.Graphics.DrawString("Paid on ", _
       New Font("Tahoma", 10, FontStyle.Regular), _
      Brushes.Black, 710, 100)
        args.Graphics.DrawLine(Pens.Gray, 710, 100, 710, 1075)
        args.Graphics.DrawLine(Pens.Gray, 760, 100, 760, 1075)
        args.Graphics.DrawLine(Pens.Gray, 415, 1075, 760, 1075)

        ' With an empty list only the headings and the grid are drawn, and the code below ends the
        ' printing after this page.
        If dtRepMain.Rows.Count > 0 Then
            Dim i As Double
            i = 1
            Dim j As Double
            Dim RowY As Integer
            j = 0
            ' j counts the rows drawn on this page and allows 95 (0 to 94), stopping earlier once
            ' RowIndex passes the last row. i picks the block: values 1 to 48 go in the left block
            ' at y = 100 + i*20, so i = 1 gives 120 and i = 48 gives 1060.
            While j <= 94 And dtRepMain.Rows.Count - 1 >= RowIndex
                If i <= 48 Then

                    RowY = 100 + (i * 20)
                    args.Graphics.DrawLine(Pens.Gray, 70, RowY, 410, RowY)
                    ' Party rows draw UID and ID, then fetch the current name from PartyDetails by
                    ' PartyUniqueId and print it in 7pt Arial, so the PartyName copied into tblRep
                    ' is not the one printed for them. Header rows have a null PartyUniqueId and
                    ' print their "AreaNo-AreaName" text underlined instead.
                    If Not IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")) Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), _
                        New Font("Tahoma", 10, FontStyle.Regular), _
                      Brushes.Black, 70, 100 + (i * 20))
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyId"), _
                      New Font("Tahoma", 10, FontStyle.Regular), _
                         Brushes.Black, 110, 100 + (i * 20))

                        ReOpenCon(cn)
                        cmd = New OleDbCommand("select PartyName from  PartyDetails " & _
                                               "where PartyUniqueId= " & dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), cn)
                        args.Graphics.DrawString(cmd.ExecuteScalar, New Font("arial", 7, FontStyle.Regular), _
                        Brushes.Black, 150, 100 + (i * 20) + 1)
                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), _
                        New Font("arial", 10, FontStyle.Underline), _
                        Brushes.Black, 150, 100 + (i * 20) - 1)
                    End If
                    ' Header rows have a null Balance, so their Bal cell stays empty. This handler
                    ' never writes values into the Paid and Paid on columns.
                    If Not IsDBNull(dtRepMain.Rows(RowIndex).Item("Balance")) Then
                        Dim v As String
                        ' PadLeft pads on the left to four characters and keeps a longer text whole.
                        ' For example, "250" becomes " 250" and "12345" stays "12345". Courier New
                        ' keeps the digits aligned.
                        v = CStr(dtRepMain.Rows(RowIndex).Item("Balance")).PadLeft(4)
                        args.Graphics.DrawString(v, _
                        New Font("Courier New", 10, FontStyle.Bold), _
                        Brushes.Black, 285, 100 + (i * 20))
                    End If
                    RowIndex = RowIndex + 1
                Else
                    ' Values of i from 49 to 95 go in the right block at y = 100 + (i - 47) * 20,
                    ' so i = 49 gives 140 and i = 95 gives 1060. That puts 47 rows in the right
                    ' block, for 95 rows per page.
                    RowY = 100 + ((i - 47) * 20)

                    args.Graphics.DrawLine(Pens.Gray, 415, RowY, 760, RowY)
                    ' Same layout as the left block, shifted to the right-hand columns, and again
                    ' with one PartyDetails lookup per party row.
                    If Not IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")) Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), _
                         New Font("Tahoma", 10, FontStyle.Regular), _
                       Brushes.Black, 420, 100 + ((i - 47) * 20))
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyId"), _
                         New Font("Tahoma", 10, FontStyle.Regular), _
                         Brushes.Black, 460, 100 + ((i - 47) * 20))

                        ReOpenCon(cn)
                        cmd = New OleDbCommand("select PartyName from  PartyDetails " & _
                                               "where PartyUniqueId= " & dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), cn)
                        args.Graphics.DrawString(cmd.ExecuteScalar, New Font("arial", 7, FontStyle.Regular), _
                         Brushes.Black, 500, 100 + ((i - 47) * 20))
                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), _
                        New Font("arial", 10, FontStyle.Underline), _
                        Brushes.Black, 500, 100 + ((i - 47) * 20))
                    End If
                    If Not IsDBNull(dtRepMain.Rows(RowIndex).Item("Balance")) Then
                        Dim v As String
                        v = CStr(dtRepMain.Rows(RowIndex).Item("Balance")).PadLeft(4)
                        args.Graphics.DrawString(v, _
                       New Font("Courier New", 10, FontStyle.Bold), _
                        Brushes.Black, 630, 100 + ((i - 47) * 20))


                    End If
                    RowIndex = RowIndex + 1
                End If
                i = i + 1
                j = j + 1
            End While
        End If
        ' If rows remain, another page is requested and the page number goes up by one. RowIndex
        ' keeps its value, so the next call resumes at the first unprinted row.
        If RowIndex < dtRepMain.Rows.Count Then
            args.HasMorePages = True
            PN = PN + 1
            Exit Sub
        Else
            args.HasMorePages = False
            RowIndex = 0 : PN = 1
        End If


    End Sub


    Private Sub AreawiseCollection_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        LoadArea()

    End Sub
#Region "Load Area"
    ''' <summary>
    ''' Reconnects cn with constr and fills DG with every area in code order. AreaCode is hidden but
    ''' stays in the grid's data, so DG_CellClick can still read it.
    ''' </summary>
    Private Sub LoadArea()

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        cmd = New OleDbCommand("select AreaCode, AreaName  from AreaDetails order by AreaCode", cn)
        Dim drArea As OleDbDataReader = cmd.ExecuteReader
        Dim dtArea As New DataTable
        dtArea.Load(drArea)
        DG.DataSource = dtArea
        DG.Columns("AreaCode").Visible = False
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub
#End Region
    ''' <summary>
    ''' PrepareList must run first, because it fills dtRepMain and resets the page counters. The
    ''' dialog then calls PrintPageHandler for each page it shows or prints.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        PrepareList()
        PPD.Document = PreparePrintDocument()
        PPD.WindowState = FormWindowState.Maximized
        PPD.ShowDialog()
    End Sub

    ''' <summary>
    ''' The handler is removed after Print. Otherwise the next click would attach a second one to
    ''' prn, and each page would be drawn twice with RowIndex advanced twice.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrepareList()
        AddHandler prn.PrintPage, AddressOf PrintPageHandler
        prn.Print()
        RemoveHandler prn.PrintPage, AddressOf PrintPageHandler
    End Sub


    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' A click on the column header gives RowIndex -1, which has no data row to read.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' The hidden txtAreaId carries the code used by PrepareList. txtAreaName shows the area
        ' name printed in the page header.
        txtAreaId.Text = DG.Item("AreaCode", e.RowIndex).Value
        txtAreaName.Text = DG.Item("AreaName", e.RowIndex).Value

    End Sub
End Class
