' Turns command-line arguments into form state and optional send actions, and builds the
' navigation tree. ProcessCommands scans every argument once, either filling controls directly or
' raising flags and remembering file paths. It then acts on one flag group in a fixed order: spool
' file, contact file, alert, error, send. Values are written into the form's controls before
' SendMessages or RequestRefresh is called, because neither call gets arguments from here.
' BuildNodeTree rebuilds treeViewMain from scratch with keyed nodes whose captions come from
' AppHelper.Resources2.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Resources

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Arguments come in two shapes. Bare switches are matched exactly after lowercasing. Keyed
    ''' arguments are split at the first separator. Any exception ends processing and is sent to
    ''' AppHelper.ReportError.
    ''' </summary>
    Private Sub ProcessCommands(ByVal e As String())
        Dim i As Long
        Dim Value As String

        Dim SendMode As Boolean = False
        Dim ErrorMode As Boolean = False
        Dim AlertMode As Boolean = False
        Dim TakeFile As Boolean = False
        Dim SpoolFile As Boolean = False

        Dim ErrorString As String = String.Empty
        Dim FileString As String = String.Empty

        Dim CmdLine As String = String.Empty

        Try
            ' Index 0 is skipped. An array with zero or one element sets no flags, so none of the
            ' actions after the loop run.
            For i = 1 To e.Length - 1   'Always Skip First
                CmdLine = e(i)
                Select Case CmdLine.ToLower()
                    Case StringResolver.ResolveString(1411212601)
                        SendMode = True
                    Case StringResolver.ResolveString(1411212613)
                        characterToolStripComboBox.SelectedIndex = 0
                    Case StringResolver.ResolveString(1411212636)
                        characterToolStripComboBox.SelectedIndex = 1
                    Case StringResolver.ResolveString(1411212631)
                        characterToolStripComboBox.SelectedIndex = 2
                    Case StringResolver.ResolveString(1411212649)
                        alertButton.Checked = True
                    Case StringResolver.ResolveString(1411212668)
                        concatenateButton.Checked = True
                    Case StringResolver.ResolveString(1411212681)
                        AlertMode = True
                    Case StringResolver.ResolveString(1411212702)
                        ErrorMode = True
                    Case Else   'Don´t compare further below if value doesn´t fit the exact match
                        Value = String.Empty
                        ' InStr is 1-based and finds only the first separator. If it sits at
                        ' position 4, switchKey is characters 0 to 2 and Value starts at index 4. Any
                        ' later separators stay inside Value.
                        Dim EqualPos As Long = InStr(CmdLine, StringResolver.ResolveString(1411212690))

                        ' An argument with no separator that is not a known bare switch is shown
                        ' to the user and then skipped. The loop then continues with the next
                        ' argument.
                        If EqualPos > 0 Then
                            Dim switchKey As String = CmdLine.Substring(0, EqualPos - 1)
                            Value = CmdLine.Substring(EqualPos)

                            ' switchKey is compared as typed, without lowercasing. A key that
                            ' matches no case is ignored without any message.
                            Select Case switchKey
                                Case StringResolver.ResolveString(1411212714)
                                    toContactTextBox.Text = Value
                                Case StringResolver.ResolveString(1411212729)
                                    toGroupTextBox.Text = Value
                                Case StringResolver.ResolveString(1411212748)
                                    ' The three replacements run in sequence, so each one sees the
                                    ' output of the one before it.
                                    Value = Replace(Value, StringResolver.ResolveString(1411212737), StringResolver.ResolveString(1411212762))
                                    Value = Replace(Value, StringResolver.ResolveString(1411212754), StringResolver.ResolveString(1411212775))
                                    Value = Replace(Value, StringResolver.ResolveString(1411212799), StringResolver.ResolveString(1411212784))
                                    messageTextBox.Text = Value
                                Case StringResolver.ResolveString(1411212808)
                                    ' Only the path is stored here. The file is read after the
                                    ' loop, once every other switch has been applied.
                                    FileString = Value
                                    TakeFile = True
                                Case StringResolver.ResolveString(1411212830)
                                    messageTextBox.Text = My.Computer.FileSystem.ReadAllText(Value)
                                Case StringResolver.ResolveString(1411212840)
                                    ' This path feeds the spool branch below. It is parsed as
                                    ' delimited rows.
                                    ErrorString = Value
                                    SpoolFile = True
                                Case StringResolver.ResolveString(1411212857)
                                    titleTextBox.Text = Value
                                Case StringResolver.ResolveString(1411212876)
                                    wapPushCheckBox.Checked = True
                                    wpUrlTextBox.Text = Value
                            End Select
                        Else
                            MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212866)) & CmdLine, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                        End If
                End Select
            Next

            ' Spool mode wins over every other flag. If it is set, contact-file, alert-only, error
            ' and send-only handling are all skipped.
            If SpoolFile = True Then
                Dim DeliverTask As String = ErrorString
                Dim DeliverTemplate As String = titleTextBox.Text
                ' An empty path can only come from a key given with nothing after its separator.
                ' In that case nothing is sent.
                If ErrorString.Length = 0 Then
                    Return
                End If

                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(DeliverTask)
                    MyReader.SetDelimiters({StringResolver.ResolveString(1411201458)})
                    Dim currentRow As String()

                    ' Loop through all fields in the file. 
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()

                        ' Each row needs at least two fields. A row with a single field throws,
                        ' and the Catch below reports it and ends the whole run.
                        toContactTextBox.Text = currentRow(0)
                        messageTextBox.Text = currentRow(1)
                        ' Only a row of exactly three fields turns WAP push on. Two or four fields
                        ' both leave it off.
                        If currentRow.Length = 3 Then
                            wapPushCheckBox.Checked = True
                            wpUrlTextBox.Text = currentRow(2)
                        Else
                            wapPushCheckBox.Checked = False
                        End If
                        ' Every row is given the title that was captured before the loop, so all
                        ' rows send with the same title.
                        titleTextBox.Text = DeliverTemplate

                        ' Without send or alert mode, rows only pass through the controls, and the
                        ' form ends up showing the last row.
                        If SendMode Or AlertMode Then
                            Call SendMessages()
                        End If
                    End While
                End Using

                ' The refresh runs once after all rows, not once per row.
                If AlertMode Then
                    Call RequestRefresh(String.Empty)
                End If

                Return
            End If

            If TakeFile Then
                Dim sr As New StreamReader(FileString)
                Dim SmsText As String = String.Empty

                While sr.EndOfStream = False
                    ' Lines are joined with the same delimiter the spool parser uses. Lines "a",
                    ' "b", "c" become a, delimiter, b, delimiter, c. Empty leading lines are
                    ' dropped because SmsText is still empty, but an empty middle line adds a bare
                    ' delimiter.
                    If SmsText = String.Empty Then
                        SmsText = sr.ReadLine
                    Else
                        SmsText &= StringResolver.ResolveString(1411201458) & sr.ReadLine
                    End If
                End While
                sr.Close()

                toContactTextBox.Text = SmsText
                If SendMode Or AlertMode Then
                    Call SendMessages()
                End If

                If AlertMode = True Then
                    Call RequestRefresh(String.Empty)
                End If

                Return
            End If

            ' In alert mode without a file, the message built from the switches is sent and then a
            ' refresh is requested.
            If AlertMode Then
                Call SendMessages()
                Call RequestRefresh(String.Empty)
                Return
            End If

            ' Error mode only requests a refresh. It sends nothing.
            If ErrorMode Then
                Call RequestRefresh(String.Empty)
                Return
            End If

            If SendMode Then
                Call SendMessages()
                Return
            End If
        Catch ex As Exception
            ' The report includes the message and the stack trace, separated by a blank line.
            Call AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & System.Environment.NewLine & System.Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Nodes are added in order and then reached by position, so Nodes(0) and Nodes(1) depend on
    ''' the order of the Add calls.
    ''' </summary>
    Private Sub BuildNodeTree()
        With treeViewMain
            ' Clearing first means a repeat call rebuilds the tree instead of adding duplicate
            ' nodes.
            .Nodes.Clear()

            ' Each Add passes a key, a caption looked up from the resources under that key, and
            ' the same image index for the normal and selected states.
            .Nodes.Add(StringResolver.ResolveString(1411187144), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187144)), 0, 0)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411212886), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212886)), 2, 2)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411212906), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212906)), 1, 1)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411212920), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212920)), 2, 2)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411187138), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187138)), 2, 2)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411212461), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212461)), 2, 2)
            .Nodes(0).Nodes.Add(StringResolver.ResolveString(1411187153), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187153)), 2, 2)

            ' For this root node and the one two lines below, the caption is looked up under a
            ' different resource key than the node's own key.
            .Nodes.Add(StringResolver.ResolveString(1411212943), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212952)), 4, 4)
            .Nodes(1).Nodes.Add(StringResolver.ResolveString(1411212970), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212970)), 5, 5)
            .Nodes(1).Nodes.Add(StringResolver.ResolveString(1411212987), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212987)), 6, 6)

            .Nodes.Add(StringResolver.ResolveString(1411213006), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213006)), 8, 8)
            .Nodes.Add(StringResolver.ResolveString(1411213022), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199908)), 9, 9)
            ' The missed calls, the section SelectPanel and RefreshMissedCallState know by this key.
            .Nodes.Add(StringResolver.ResolveString(1411213132), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213132)), 2, 2)

            ' Expanding every node makes each child visible as soon as the tree is built.
            .ExpandAll()
        End With
    End Sub

End Class
