''' <summary>
''' Turns MIDI Control Change messages into synthetic key presses, with one tab per input port and a
''' 128-row grid per tab that maps controller numbers to key names. Load fills the port list from
''' winmm and rebuilds tabs from the Tabs setting. AddTab opens each port that is present and keeps
''' its handle in the page's Tag. FormClosed writes the mappings back and closes the ports. The
''' winmm callback only posts each message to the UI thread, where ConvertMessage finds the tab by
''' handle and sends the key.
''' </summary>
Public Class frmMain

    ' winmm calls this from its own thread while a port is open, so it is held for the form's life.
    Private ReadOnly midiCallback As MidiInProc = AddressOf MidiIn

    ' The key codes that keybd_event can send.
    Private ReadOnly keyNames As Object() = [Enum].GetNames(GetType(Keys)).Where(Function(name) [Enum].Parse(GetType(Keys), name) <= 255).ToArray()

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim caps As New MIDIINCAPS
        ' Items are added in device order, so an item's index later serves as the device ID for
        ' midiInOpen.
        For i As Integer = 0 To midiInGetNumDevs() - 1
            midiInGetDevCaps(New IntPtr(i), caps, Marshal.SizeOf(caps))
            cboPort.Items.Add(caps.szPname)
        Next
        ' Selecting the first port gives Add something to act on at once.
        If cboPort.Items.Count > 0 Then cboPort.SelectedIndex = 0
        ' Each line of the setting is a tab name followed by tab-separated "row=key" fields, as
        ' written on close, for example "Knobs", a tab, then "7=Z".
        For Each line As String In My.Settings.Tabs.Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim fields As String() = line.Split(vbTab)
            Dim grid As DataGridView = AddTab(fields(0))
            For Each field As String In fields.Skip(1)
                Dim pair As String() = field.Split("="c)
                Dim cell As DataGridViewCell = grid.Rows(pair(0)).Cells(2)
                ' The Tag is set before the Value because the change handler is already attached:
                ' when Value then equals Tag, the handler returns without asking.
                cell.Tag = pair(1)
                cell.Value = pair(1)
            Next
        Next
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim lines As New List(Of String)
        For Each page As TabPage In tabPorts.TabPages
            Dim line As String = page.Text
            For Each row As DataGridViewRow In GridOf(page).Rows
                ' Rows still at "None" are left out, so only mapped controllers are saved, each as
                ' its row index and key name.
                If row.Cells(2).Value <> "None" Then line &= vbTab & row.Index & "=" & row.Cells(2).Value
            Next
            lines.Add(line)
            ' Closing each port as its tab is saved stops winmm from calling back after the form
            ' is gone.
            ClosePort(page)
        Next
        My.Settings.Tabs = String.Join(vbCrLf, lines)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If cboPort.SelectedIndex < 0 Then Return
        ' ContainsKey matches the page Name, which AddTab sets to the port name, so tabs restored
        ' from settings count as duplicates too.
        If tabPorts.TabPages.ContainsKey(cboPort.Text) Then
            MessageBox.Show(My.Resources.DuplicateErrorMessage, My.Resources.SettingErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            AddTab(cboPort.Text)
        End If
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Dim page As TabPage = tabPorts.SelectedTab
        If page Is Nothing Then Return
        If MessageBox.Show(My.Resources.ConfirmRemoveTabMessage, My.Resources.ConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The port is closed before the page goes, while its handle can still be read from the
            ' Tag.
            ClosePort(page)
            tabPorts.TabPages.Remove(page)
        End If
    End Sub

    ' Adds the tab of a port with its grid of the 128 controllers, and opens and starts the port where it is present.
    Private Function AddTab(portName As String) As DataGridView
        Dim page As New TabPage(portName) With {.Name = portName}
        Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
        Dim keyColumn As New DataGridViewComboBoxColumn With {.HeaderText = "Key"}
        keyColumn.Items.AddRange(keyNames)
        grid.Columns.Add("Number", "No.")
        grid.Columns.Add("Controller", "Controller")
        grid.Columns.Add(keyColumn)
        grid.Columns(0).ReadOnly = True
        grid.Columns(1).ReadOnly = True
        grid.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        For n As Integer = 0 To 127
            ' Controller names come from resources CC000 to CC127, and a number with no resource
            ' gets an empty name cell.
            grid.Rows.Add(n, My.Resources.ResourceManager.GetString("CC" & n.ToString("000")), "None")
            grid.Rows(n).Cells(2).Tag = "None"
        Next
        AddHandler grid.CellValueChanged, AddressOf grid_CellValueChanged
        page.Controls.Add(grid)
        tabPorts.TabPages.Add(page)
        ' A restored tab whose port is not present gets no handle, so its Tag stays Nothing and
        ' ClosePort and ConvertMessage pass over it.
        Dim deviceID As Integer = cboPort.Items.IndexOf(portName)
        If deviceID >= 0 Then
            Dim handle As IntPtr
            ' A zero return means the open succeeded, and only then is the port started and its
            ' handle kept for routing callbacks to this tab.
            If midiInOpen(handle, deviceID, midiCallback, IntPtr.Zero, CALLBACK_FUNCTION) = 0 Then
                midiInStart(handle)
                page.Tag = handle
            End If
        End If
        Return grid
    End Function

    Private Sub ClosePort(page As TabPage)
        If page.Tag IsNot Nothing Then
            midiInStop(page.Tag)
            midiInClose(page.Tag)
        End If
    End Sub

    Private Function GridOf(page As TabPage) As DataGridView
        ' The grid is the only control AddTab puts on a page.
        Return page.Controls(0)
    End Function

    ' A key that is already set is changed only when the user agrees; the cell's Tag holds the key in force.
    Private Sub grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
        Dim cell As DataGridViewCell = sender.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Putting the old key back below changes the value again, and this check ends that second
        ' call.
        If cell.Value = cell.Tag Then Return
        ' The first key on a "None" cell is taken without asking.
        If cell.Tag <> "None" AndAlso MessageBox.Show(My.Resources.ConfirmChangeValueMessage, My.Resources.ConfirmTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            cell.Value = cell.Tag
        Else
            cell.Tag = cell.Value
        End If
    End Sub

    Private Sub MidiIn(hMidiIn As IntPtr, wMsg As Integer, dwInstance As IntPtr, dwParam1 As IntPtr, dwParam2 As IntPtr)
        ' BeginInvoke hands the work to the UI thread without blocking the driver's thread, so the
        ' grids are only read there.
        If wMsg = MIM_DATA Then BeginInvoke(New Action(Of IntPtr, Integer)(AddressOf ConvertMessage), hMidiIn, dwParam1.ToInt32())
    End Sub

    ' A Control Change message presses the controller's key at a value of 64 or more and releases it below.
    Private Sub ConvertMessage(hMidiIn As IntPtr, message As Integer)
        ' The low nibble is the channel and is masked off, so Control Change on any channel is
        ' handled, for example &HB3 as well as &HB0.
        If (message And &HF0) <> &HB0 Then Return
        For Each page As TabPage In tabPorts.TabPages
            If hMidiIn.Equals(page.Tag) Then
                ' For the bytes B0 40 7F the packed message is &H7F40B0, so (message >> 8) And
                ' &H7F is 64 and selects row 64.
                Dim key As Keys = [Enum].Parse(GetType(Keys), GridOf(page).Rows((message >> 8) And &H7F).Cells(2).Value)
                ' The third byte 7F gives 127, which is 64 or more, so the flags are 0 and the key
                ' is pressed, while 63 would send KEYEVENTF_KEYUP; the Byte conversion fits
                ' because keyNames holds only values up to 255.
                If key <> Keys.None Then keybd_event(key, 0, If(((message >> 16) And &H7F) >= 64, 0, KEYEVENTF_KEYUP), IntPtr.Zero)
            End If
        Next
    End Sub
End Class
