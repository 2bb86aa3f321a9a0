Option Compare Text
Imports System.Data

''' <summary>
''' Shows ports to scan and lets the user enable them and edit their addresses, keeping the list
''' and the shared DataTable in step by using each item's first-column text as the key for
''' Rows.Find, so the table must have a primary key. The caller sets data, fills the list with
''' port numbers, then calls FillIt to copy each port's IPAddress into the second column. Edit
''' opens frmSubnet for the selected port and writes the result to both the list and the row.
''' Close stores the tick boxes as Enabled values and sets Status to 0.
''' </summary>
Public Class Discover
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    Private stat As Integer

    Property Status() As Integer
        Get
            Return stat
        End Get
        Set(ByVal Value As Integer)
            stat = Value
        End Set
    End Property


    Private dt As DataTable
    Property data() As DataTable
        Get
            Return dt
        End Get
        Set(ByVal Value As DataTable)
            dt = Value
        End Set
    End Property


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The shown closerequest sets its result to True and never to False, so the dialog
        ' always closes.
        If closerequest() Then
            stat = 0
            Me.Close()
        End If
    End Sub
    Private Function closerequest() As Boolean
        Dim i As Integer
        Dim cnt As Integer = ListView1.Items.Count
        Dim lvi As ListViewItem
        Dim dr As DataRow
        closerequest = True
        'if any checkbox is check(the selected ports) , the 'Enabled' value is 1 other wise 0
        Try
            If cnt <> 0 Then
                ' Items whose text has no matching row are skipped. An exception stops the
                ' loop, so later rows keep their old Enabled value.
                For i = 1 To cnt
                    dr = dt.Rows.Find(ListView1.Items(i - 1).Text)
                    If Not dr Is Nothing Then
                        ' For example, with three items where items 0 and 2 are ticked, the
                        ' rows get Enabled 1, 0 and 1.
                        If ListView1.CheckedIndices.Contains(i - 1) Then
                            dr.Item("Enabled") = 1
                        Else
                            dr.Item("Enabled") = 0
                        End If
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Function


    Sub FillIt()
        'FILL BACK UP. THE DISCOVER LISTVIEW IS FILLED WITH PORT NUMBER, HERE THE IPADDRESS IS FILLED
        Dim i As Integer
        ListView1.BeginUpdate()
        ' A row that is not found, or an item with no second subitem, leaves that item's
        ' address cell unchanged.
        For i = 0 To ListView1.Items.Count - 1
            Dim dr As DataRow
            dr = dt.Rows.Find(ListView1.Items(i).Text)
            If dr IsNot Nothing Then
                Try
                    ListView1.Items(i).SubItems(1).Text = CStr(dr.Item("IPAddress"))
                Catch ex As Exception
                End Try
            End If
        Next
        ListView1.EndUpdate()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Dim temp As String
        Dim dr As DataRow
        Dim idx, i As Integer
        Dim strEnd(3) As String
        ' MultiSelect is off, so at most one index can be selected.
        idx = ListView1.SelectedIndices.Count
        If idx = 0 Then
            MsgBox("Please make a selection.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        Else
            idx = ListView1.SelectedIndices(0)
        End If
        dr = dt.Rows.Find(ListView1.Items(idx).Text)
        If dr Is Nothing Then
            MsgBox("Database error.  Item cannot be found.", MsgBoxStyle.Critical, "")
            Exit Sub
        End If
        Dim f As New frmSubnet

        'we want these fields to contain  4 parts
        Try
            ' If the read or the split fails, strEnd keeps its initial four Nothing elements,
            ' so the length check below still passes.
            temp = CType(dr.Item("IPAddress"), String)
            If temp Is DBNull.Value Then
                Exit Try
            End If

            strEnd = Split(temp, ".", 4)
        Catch ex As Exception
            'Not Set yet.
        End Try
        'assign the data to the class.
        If strEnd.Length <> 4 Then
            f.IPSubnet(1).text = "0"
            f.IPSubnet(2).text = "0"
            f.IPSubnet(3).text = "0"
            f.IPSubnet(4).text = "0"
        Else
            For i = 0 To 3
                f.IPSubnet(i + 1).text = strEnd(i)
            Next
        End If
        f.ShowDialog()
        If f.stats = 1 Then
            ' Put the data in each cell and/or textbox
            temp = ""
            For i = 1 To 4
                temp &= Val(f.IPSubnet(i).text).ToString()
                If i <> 4 Then
                    temp &= "."
                End If
            Next
            ListView1.Items(idx).SubItems(1).Text = temp
            dr.Item("IPAddress") = temp
        End If
        f.Dispose()
    End Sub
End Class
