' Builds an Excel SpreadsheetML workbook for a meet, using VB XML literals and LINQ to XML.
' WriteMeetAsExcelXML creates the Workbook root and adds a Styles element holding fixed styles
' plus two colour styles per team. It then appends one worksheet per team and one per mat, and
' saves the document to the given path. AddTeamWorksheet and AddMatWorksheet each build a
' Worksheet and Table and append them to doc.Root, so sheet order follows call order. Every
' ss:StyleID these sheets use must match a Style built in WriteMeetAsExcelXML.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Linq

Public Class MeetXMLWriter

    ''' <summary>
    ''' Orders wrestlers by LastName followed directly by FirstName, with no separator, using VB
    ''' string comparison; equal keys return 0, and because List.Sort is unstable, tied wrestlers
    ''' may come out in either order.
    ''' </summary>
    Private Class namecompare
        Implements System.Collections.Generic.IComparer(Of Wrestler)

        Public Function Compare(ByVal x As Wrestler, _
                                ByVal y As Wrestler) As Integer _
        Implements System.Collections.Generic.IComparer(Of Wrestler).Compare
            If (x.LastName & x.FirstName = y.LastName & y.FirstName) Then
                Return 0
            ElseIf (x.LastName & x.FirstName < y.LastName & y.FirstName) Then
                Return -1
            Else
                Return 1
            End If
        End Function
    End Class

    ''' <summary>
    ''' Orders bouts only by the last two digits of BoutNumber: 305 gives 305 Mod 100 = 5 and 112
    ''' gives 12, so 305 sorts before 112, while 107 and 207 both give 7 and compare equal.
    ''' </summary>
    Private Class boutnumcompare
        Implements System.Collections.Generic.IComparer(Of Bout)

        Public Function Compare(ByVal x As Bout, _
                                ByVal y As Bout) As Integer _
        Implements System.Collections.Generic.IComparer(Of Bout).Compare
            If (x.BoutNumber Mod 100 = y.BoutNumber Mod 100) Then
                Return 0
            ElseIf (x.BoutNumber Mod 100 < y.BoutNumber Mod 100) Then
                Return -1
            Else
                Return 1
            End If
        End Function
    End Class

    ''' <summary>
    ''' Adds one worksheet named by TeamSymbol: a header row with the team name in column 5, then
    ''' one row per attending member in namecompare order holding age, weight, experience, name and
    ''' then one bout-number/opponent cell pair per bout.
    ''' </summary>
    Private Shared Sub AddTeamWorksheet(ByVal theTeam As Team, ByVal doc As XDocument)
        Dim Ws As XElement = <Worksheet ss:Name=<%= theTeam.TeamSymbol %>
                                 xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                 xmlns="urn:schemas-microsoft-com:office:spreadsheet"/>
        ' The 15 Column widths match ExpandedColumnCount: columns 1–3 for numbers, a blank column
        ' 4, the name in column 5, then five 22.5/66.75 pairs for bout number and opponent;
        ' ExpandedRowCount is getCount() + 1, the extra row being the team-name header.
        Dim T As XElement = <Table ss:ExpandedColumnCount="15"
                                ss:ExpandedRowCount=<%= theTeam.getCount() + 1 %>
                                x:FullColumns="1" x:FullRows="1" ss:DefaultRowHeight="15"
                                xmlns:x="urn:schemas-microsoft-com:office:excel"
                                xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                                <Column ss:AutoFitWidth="0" ss:Width="17.25"/>
                                <Column ss:AutoFitWidth="0" ss:Width="24.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="17.25"/>
                                <Column ss:AutoFitWidth="0" ss:Width="16.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="100"/>
                                <Column ss:AutoFitWidth="0" ss:Width="22.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="66.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="22.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="66.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="22.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="66.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="22.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="66.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="22.5"/>
                                <Column ss:AutoFitWidth="0" ss:Width="66.75"/>
                                <Row ss:AutoFitHeight="0" ss:Height="27">
                                    <Cell ss:Index="5" ss:StyleID="teamname">
                                        <Data ss:Type="String"><%= theTeam.TeamName %></Data>
                                    </Cell>
                                </Row>
                            </Table>
        ' Sorting a copy leaves the order of theTeam.Members unchanged.
        Dim SortedTeam As New List(Of Wrestler)
        For Each wr As Wrestler In theTeam.Members
            SortedTeam.Add(wr)
        Next
        SortedTeam.Sort(New namecompare)
        Dim RowData As XElement
        Dim BoutSort As List(Of Bout)
        Dim BoutNumber As XElement
        Dim Opponent As XElement
        For Each wr As Wrestler In SortedTeam
            ' Wrestlers who are not attending get no row at all.
            If (wr.Attending) Then
                ' The first three cells carry no ss:Index, so they fill columns 1–3; ss:Index="5"
                ' skips column 4, and the name cell uses the TeamSymbol & "_bold" style that
                ' WriteMeetAsExcelXML adds for every team.
                RowData = <Row ss:AutoFitHeight="0"
                              xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                              xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                              <Cell><Data ss:Type="Number"><%= wr.Age %></Data></Cell>
                              <Cell><Data ss:Type="Number"><%= wr.Weight %></Data></Cell>
                              <Cell><Data ss:Type="Number"><%= wr.Experience %></Data></Cell>
                              <Cell ss:Index="5" ss:StyleID=<%= wr.MyTeam.TeamSymbol & "_bold" %>>
                                  <Data ss:Type="String"><%= wr.LastName %>, <%= wr.FirstName %></Data>
                              </Cell>
                          </Row>
                ' Bouts are copied and then sorted with boutnumcompare, so the pairs run in order
                ' of BoutNumber Mod 100 rather than in wr.Bouts order.
                BoutSort = New List(Of Bout)
                For Each bt As Bout In wr.Bouts
                    BoutSort.Add(bt)
                Next
                BoutSort.Sort(New boutnumcompare)
                For Each bt As Bout In BoutSort
                    ' These cells have no ss:Index, so each pair follows the previous cell: the
                    ' first bout fills columns 6 and 7, the second 8 and 9, and so on.
                    BoutNumber = <Cell xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                     xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                                     <Data ss:Type="Number"><%= bt.BoutNumber %></Data>
                                 </Cell>
                    ' The opponent cell is styled with the opponent's own team style, so the name
                    ' shows in that team's colour; OtherGuy(wr) is called once here and once more
                    ' for the text.
                    Opponent = <Cell ss:StyleID=<%= bt.OtherGuy(wr).MyTeam.TeamSymbol %>
                                   xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                   xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                                   <Data ss:Type="String"><%= bt.OtherGuy(wr).BriefName %></Data>
                               </Cell>
                    RowData.Add(BoutNumber)
                    RowData.Add(Opponent)
                Next
                ' The row is added to the table only after all its bout cells are appended.
                T.Add(RowData)
            End If
        Next
        Ws.Add(T)
        ' Appended after the Styles element that the caller has already placed in the root.
        doc.Root.Add(Ws)
    End Sub

    ''' <summary>
    ''' Adds one worksheet named by MatName: a heading row with the mat name in column 2, then one
    ''' row per bout in the order mat.Bouts yields them, with no sorting.
    ''' </summary>
    Private Shared Sub AddMatWorksheet(ByVal mat As WMat, ByVal doc As XDocument)
        Dim MWs As XElement = <Worksheet ss:Name=<%= mat.MatName %>
                                  xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                  xmlns="urn:schemas-microsoft-com:office:spreadsheet"/>
        ' Five columns: bout number (column style boldnormal), then team symbol and full name for
        ' each wrestler; ExpandedRowCount is mat.Count + 1 to allow for the heading row.
        Dim T As XElement = <Table ss:ExpandedColumnCount="5"
                                ss:ExpandedRowCount=<%= mat.Count + 1 %>
                                x:FullColumns="1" x:FullRows="1" ss:DefaultRowHeight="27"
                                xmlns:x="urn:schemas-microsoft-com:office:excel"
                                xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                                <Column ss:StyleID="boldnormal" ss:AutoFitWidth="0" ss:Width="45.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="27.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="108.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="27.75"/>
                                <Column ss:AutoFitWidth="0" ss:Width="108.75"/>
                                <Row ss:AutoFitHeight="0">
                                    <Cell ss:Index="2" ss:StyleID="matheading">
                                        <Data ss:Type="String"><%= mat.MatName %></Data>
                                    </Cell>
                                </Row>
                            </Table>
        Dim RowInfo As XElement
        For Each bt As Bout In mat.Bouts
            ' TeamSymbol serves both as the cell's style ID and as its text, so each wrestler's
            ' cells take that team's colour.
            RowInfo = <Row ss:AutoFitHeight="0"
                          xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                          xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                          <Cell><Data ss:Type="Number"><%= bt.BoutNumber %></Data></Cell>
                          <Cell ss:StyleID=<%= bt.Wrestler1.MyTeam.TeamSymbol %>>
                              <Data ss:Type="String"><%= bt.Wrestler1.MyTeam.TeamSymbol %></Data>
                          </Cell>
                          <Cell ss:StyleID=<%= bt.Wrestler1.MyTeam.TeamSymbol %>>
                              <Data ss:Type="String"><%= bt.Wrestler1.FullName %></Data>
                          </Cell>
                          <Cell ss:StyleID=<%= bt.Wrestler2.MyTeam.TeamSymbol %>>
                              <Data ss:Type="String"><%= bt.Wrestler2.MyTeam.TeamSymbol %></Data>
                          </Cell>
                          <Cell ss:StyleID=<%= bt.Wrestler2.MyTeam.TeamSymbol %>>
                              <Data ss:Type="String"><%= bt.Wrestler2.FullName %></Data>
                          </Cell>
                      </Row>
            T.Add(RowInfo)
        Next
        MWs.Add(T)
        doc.Root.Add(MWs)
    End Sub

    ''' <summary>
    ''' name is the output path; it is passed ByRef but only read, and Save writes the file at that
    ''' path.
    ''' </summary>
    Public Shared Sub WriteMeetAsExcelXML(ByRef name As String)
        ' The mso-application processing instruction marks the XML file as an Excel workbook.
        Dim Doc As XDocument = <?xml version="1.0"?>
                               <?mso-application progid="Excel.Sheet"?>
                               <Workbook xmlns:o="urn:schemas-microsoft-com:office:office"
                                   xmlns:html="http://www.w3.org/TR/REC-html40"
                                   xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                   xmlns:x="urn:schemas-microsoft-com:office:excel"
                                   xmlns="urn:schemas-microsoft-com:office:spreadsheet"></Workbook>
        ' Fixed styles: Default for all cells, matheading for mat sheet titles, teamname for team
        ' sheet titles and boldnormal for the mat bout-number column.
        Dim Styles As XElement = <Styles xmlns:x="urn:schemas-microsoft-com:office:excel"
                                     xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                                     xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                                     <Style ss:ID="Default" ss:Name="Normal">
                                         <Alignment ss:Vertical="Bottom"/>
                                         <Borders/>
                                         <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="11" ss:Color="#000000"/>
                                         <Interior/>
                                         <NumberFormat/>
                                         <Protection/>
                                     </Style>
                                     <Style ss:ID="matheading">
                                         <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="18" ss:Color="#000000" ss:Bold="1"/>
                                     </Style>
                                     <Style ss:ID="teamname">
                                         <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="18" ss:Color="#000000" ss:Bold="1" ss:Italic="1"/>
                                     </Style>
                                     <Style ss:ID="boldnormal">
                                         <Alignment ss:Horizontal="Left" ss:Vertical="Bottom"/>
                                         <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="11" ss:Bold="1" ss:Color="#000000"/>
                                     </Style>
                                 </Styles>
        Dim BoldStyle As XElement
        Dim Style As XElement
        ' Each team gets two styles: TeamSymbol_bold (bold, team colour) for member names on its
        ' own sheet, and TeamSymbol (plain team colour) for opponent cells and mat sheet cells;
        ' ColorTranslator.ToHtml turns TeamColor into an HTML colour string for ss:Color.
        For Each tm As Team In teams
            BoldStyle = <Style ss:ID=<%= tm.TeamSymbol & "_bold" %>
                            xmlns:x="urn:schemas-microsoft-com:office:excel"
                            xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                            xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                            <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="11"
                                ss:Color=<%= System.Drawing.ColorTranslator.ToHtml(tm.TeamColor) %>
                                ss:Bold="1"/>
                        </Style>
            Style = <Style ss:ID=<%= tm.TeamSymbol %>
                        xmlns:x="urn:schemas-microsoft-com:office:excel"
                        xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet"
                        xmlns="urn:schemas-microsoft-com:office:spreadsheet">
                        <Font ss:FontName="Calibri" x:Family="Swiss" ss:Size="11"
                            ss:Color=<%= System.Drawing.ColorTranslator.ToHtml(tm.TeamColor) %>/>
                    </Style>
            Styles.Add(BoldStyle)
            Styles.Add(Style)
        Next
        ' Styles are added before any worksheet, so they come first among the root's children.
        Doc.Root.Add(Styles)
        ' Team sheets are appended first, in the order teams yields them.
        For Each tm As Team In teams
            AddTeamWorksheet(tm, Doc)
        Next
        ' Mat sheets follow the team sheets, in MeetMats order.
        For Each mt As WMat In MeetMats
            AddMatWorksheet(mt, Doc)
        Next
        ' Each literal declares the ss, x and default namespaces itself, because VB XML literals
        ' need their prefixes in scope; OmitDuplicateNamespaces drops the repeated declarations
        ' from the saved file.
        Doc.Save(name, SaveOptions.OmitDuplicateNamespaces)
    End Sub

End Class
