Partial Class MailSettings

    ''' <summary>
    ''' InitializeComponent must run first, because it creates LVMessages and its ImageList1; adding
    ''' items before that would hit a null list view.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' The second argument is an image index into ImageList1, the list view's SmallImageList,
        ' so each fault shows icon 1, 2 or 3, and every index used must exist in that image list.
        LVMessages.Items.Add(getUIString("Tie stuck in exit sensor"), 2)
        LVMessages.Items.Add(getUIString("Out of ties or tie in dispenser or tie in hose"), 2)
        LVMessages.Items.Add(getUIString("Tie stuck in tool sensor"), 2)
        LVMessages.Items.Add(getUIString("Dispenser jam or Jaw Sensor error"), 3)
        LVMessages.Items.Add(getUIString("Tie in tool"), 1)
        LVMessages.Items.Add(getUIString("Blocked or dirty tool sensor"), 3)
        LVMessages.Items.Add(getUIString("Blocked or dirty exit sensor"), 3)
        LVMessages.Items.Add(getUIString("Detent Sensor blocked or dirty"), 3)
        LVMessages.Items.Add(getUIString("System error #1"), 3)
        LVMessages.Items.Add(getUIString("Dispenser jam"), 3)
        LVMessages.Items.Add(getUIString("System error #2"), 3)
        LVMessages.Items.Add(getUIString("Check for low air pressure"), 1)
        LVMessages.Items.Add(getUIString("Check for high air pressure"), 1)
        LVMessages.Items.Add(getUIString("Internal regulator set low"), 3)
        LVMessages.Items.Add(getUIString("Internal regulator set high"), 3)
        LVMessages.Items.Add(getUIString("Blocked hose"), 2)
        LVMessages.Items.Add(getUIString("No exit sensor seen"), 2)
        LVMessages.Items.Add(getUIString("Cover is open"), 1)
        LVMessages.Items.Add(getUIString("Tool requires routine maintenance"), 3)
        LVMessages.Items.Add(getUIString("Dispenser requires routine maintenance"), 3)
        LVMessages.Items.Add(getUIString("Other"), 1)

    End Sub

    ''' <summary>
    ''' One handler serves four controls through Handles, so any edit to either text box, a click or
    ''' tick in the fault list, or toggling CheckBox1 marks the settings as changed.
    ''' </summary>
    Private Sub ThingsHaveChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSource.TextChanged, TextBoxSMTPServer.TextChanged, LVMessages.Click, LVMessages.ItemChecked, CheckBox1.CheckedChanged
        ' TextChanged also fires when code sets a box's Text, so filling in the boxes after
        ' construction enables Save as well.
        btnSave.Enabled = True
    End Sub

End Class
