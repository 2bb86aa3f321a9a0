Public Class frmSubnet

    ''' <summary>
    ''' Fills ipsub with the four boxes in left-to-right order and builds the table of mask octet
    ''' values that checknetmask searches.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        'http://www.codeproject.com/cs/vb/vbipaddresscontrol.asp
        ipsub.Add(IPStart1)
        ipsub.Add(IPStart2)
        ipsub.Add(IPStart3)
        ipsub.Add(IPStart4)

        ' Each entry is 256 minus a power of two, so i(0)=255, i(1)=254, i(7)=128 and i(8)=0; k
        ' here is the shared class field, not a local.
        For k = 0 To 8
            i(k) = 256 - 2 ^ k
        Next
    End Sub

    ''' <summary>
    ''' Every dot is swallowed so it never reaches the box; a dot in an empty box does nothing,
    ''' otherwise the box is checked and focus advances only if it passes.
    ''' </summary>
    Private Sub IPAddress_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IPStart3.KeyPress, IPStart1.KeyPress, IPStart4.KeyPress, IPStart2.KeyPress
        'if "." then change focus
        If CStr(e.KeyChar) = "." Then
            e.Handled = True
            If sender.textlength <> 0 Then
                If IPAddressValidateImmediate(sender) = True Then Call changefocus(sender, 1, 0)
            End If
        Else
            checkkey(e)
        End If
    End Sub
    ''' <summary>
    ''' Reaching three characters counts as a finished part, so typing "192" validates IPStart1 and
    ''' moves on; shorter parts wait for a dot.
    ''' </summary>
    Private Sub IPAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPStart3.TextChanged, IPStart1.TextChanged, IPStart4.TextChanged, IPStart2.TextChanged

        If Len(sender.Text) = 3 Then
            If IPAddressValidateImmediate(sender) = True Then Call changefocus(sender, 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' Selecting all on focus or click lets the next digit replace the whole part instead of
    ''' appending to it.
    ''' </summary>
    Private Sub IPEnd1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPStart3.GotFocus, IPStart2.GotFocus, IPStart1.GotFocus, IPStart4.GotFocus, IPStart3.Click, IPStart2.Click, IPStart1.Click, IPStart4.Click
        sender.selectall()
    End Sub
    ''' <summary>
    ''' Blocks any character above "9" and any printable character below "0"; characters below
    ''' Chr(32), such as backspace, pass through so editing still works.
    ''' </summary>
    Private Sub checkkey(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        If CStr(e.KeyChar) > "9" Or (CStr(e.KeyChar) < "0" And e.KeyChar > Chr(31)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' With choice 0 the target is the sender's TabIndex plus index; cases 0 to 3 map to the four
    ''' boxes and anything else, such as stepping past IPStart4, goes to btnOK, so the boxes'
    ''' TabIndex values must stay 0 to 3 in order.
    ''' </summary>
    Private Sub changefocus(ByRef sender As Object, ByVal index As Integer, ByVal choice As Integer)
        Dim whatindex As Integer
        'choice = 1 if direct change else choice = 0 if relative change
        If choice = 1 Then whatindex = index Else whatindex = sender.tabindex + index
        Select Case whatindex
            Case 0
                Me.IPStart1.Focus()
            Case 1
                Me.IPStart2.Focus()
            Case 2
                Me.IPStart3.Focus()
            Case 3
                Me.IPStart4.Focus()
            Case Else
                Me.btnOK.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' The form closes only when IPAddressValidate leaves stat at 1; on failure it stays open with
    ''' the offending box focused.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        IPAddressValidate()
        If stat = 1 Then Me.Close()
    End Sub
    Private Sub IPAddressValidate()
        Dim m As Integer
        ' stat is reset first so every early exit reports failure.
        stat = 0
        If Me.IPStart1.Text = "" Or Me.IPStart2.Text = "" Or Me.IPStart3.Text = "" Or Me.IPStart4.Text = "" Then
            MsgBox("Some entries are blank.", MsgBoxStyle.Critical, "")
            Exit Sub
        End If
        'validate start ip address
        m = Val(Me.IPStart1.Text)
        ' The first part accepts at most 223 and rejects 127, so "224" or "127" stops here.
        If m > 223 Or m = 127 Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            With Me.IPStart1
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        m = Val(Me.IPStart2.Text)
        If m > 255 Or m < 0 Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            With Me.IPStart2
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        m = Val(Me.IPStart3.Text)
        If m > 255 Or m < 0 Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            With Me.IPStart3
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        m = Val(Me.IPStart4.Text)
        If m > 255 Or m < 0 Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            With Me.IPStart4
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If

        ' Reached only after all four parts pass their checks in order.
        stat = 1
    End Sub
    ''' <summary>
    ''' Returns False after showing the message and selecting the text, so callers keep focus on the
    ''' box; the rule is chosen by the box's Name, so a name other than the four IPStart names
    ''' always passes.
    ''' </summary>
    Private Function IPAddressValidateImmediate(ByRef sender As Object) As Boolean
        'check if valid ip range
        'for immediate focus change.
        Dim m As Integer
        IPAddressValidateImmediate = False
        m = Val(sender.Text)
        If sender.Name = "IPStart1" AndAlso (m > 223 Or m = 127) Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            sender.SelectAll()
        ElseIf (sender.Name = "IPStart2" Or sender.name = "IPStart3" Or sender.name = "IPStart4") AndAlso (m > 255 Or m < 0) Then
            MsgBox("Not a valid IP Address entry!", MsgBoxStyle.OkOnly, "")
            sender.SelectAll()
        Else
            IPAddressValidateImmediate = True
        End If
    End Function
    ''' <summary>
    ''' Returns k where the text's value equals i(k), so "192" gives 6 and "255" gives 0; any value
    ''' not in the table, such as 200, gives 9.
    ''' </summary>
    Private Function checknetmask(ByVal sender As Object) As Integer
        Dim m As Integer
        'check netmask
        checknetmask = 9
        m = Val(sender.Text)
        For k = 0 To 8
            If m = i(k) Then
                checknetmask = k
                Exit For
            End If
        Next
    End Function
    Private Sub frmSubnet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Clearing stat lets the caller tell a cancel from an accepted address through stats.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        stat = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the four boxes so a caller can read the parts through IPSubnet.
    ''' </summary>
    Private ipsub As New Microsoft.VisualBasic.Collection
    Private stat As Integer
    ''' <summary>
    ''' Nine entries, indexes 0 to 8, filled in the constructor.
    ''' </summary>
    Private i(8) As Integer
    Private k As Integer

    Public Property stats() As Integer
        Get
            Return stat
        End Get
        Set(ByVal Value As Integer)
            stat = Value
        End Set
    End Property
    Public Property IPSubnet() As Collection
        Get
            Return ipsub
        End Get
        Set(ByVal Value As Collection)
            ipsub = Value
        End Set
    End Property

End Class
