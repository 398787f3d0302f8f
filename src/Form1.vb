' Converts a delimited text export into a tab-separated file whose columns the user picks with
' check boxes. Button1 picks the source file and enables the options panel only if that file
' exists. Button2 asks for a destination, writes a header row from the checked boxes, and then
' passes each source line containing "UPR" to ProcessLine. ProcessLine splits the line on the
' character whose code is typed in TextBox2 and finds each field by its three-letter prefix
' through GetFieldValue, or it takes a fixed value from a combo or numeric box. The header and
' every row are built from the same check boxes in the same order, so the two must be changed
' together; the remaining handlers only enable option controls as their boxes change.
Imports System.IO
Imports System.Text
Public Class Form1

    ''' <summary>
    ''' Lets the user choose the source file. If the dialog is cancelled, FileName is empty, so a
    ''' non-empty TextBox1 is cleared and the File.Exists check below disables the panel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim oFileDialog As New OpenFileDialog
        With oFileDialog
            .Filter = "All Files|*.*"
            .ShowDialog()
            If Not .FileName = TextBox1.Text Then
                TextBox1.Text = .FileName
            End If
        End With
        ' Panel1 is enabled only while TextBox1 names an existing file, whether that path was just
        ' chosen or kept from before.
        Panel1.Enabled = File.Exists(TextBox1.Text)

    End Sub
    ''' <summary>
    ''' Writes the header row and then one converted row per qualifying source line. Cancelling the
    ''' save dialog leaves FileName empty and ends the method before any file is opened.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sOrg As String = TextBox1.Text
        Dim sDest As String = String.Empty
        Dim oFileDialog As New SaveFileDialog
        With oFileDialog
            .Filter = "Text Files|*.txt"
            .ShowDialog()
            If .FileName = "" Then Exit Sub
            sDest = .FileName
            ' OverwritePrompt is True by default, so an existing destination file is deleted
            ' before the writer opens it.
            If .OverwritePrompt = True Then
                If My.Computer.FileSystem.FileExists(sDest) Then Kill(sDest)
            End If

        End With

        ' The source is decoded with the system default encoding, while the writer uses
        ' StreamWriter's default UTF-8.
        Dim myInput As New StreamReader(sOrg, Encoding.Default)
        Dim myOutput As New StreamWriter(sDest)
        Dim myLine As String

        'Header

        myLine = "Cmd" & vbTab
        If chkPlu_No.Checked = True Then myLine = myLine & "Plu_No" & vbTab
        If chkSalesMode.Checked = True Then myLine = myLine & "SalesMode" & vbTab
        If chkUnitPrice.Checked = True Then myLine = myLine & "UnitPrice" & vbTab
        If chkTare.Checked = True Then myLine = myLine & "Tare" & vbTab
        If chkDateFlag.Checked = True Then myLine = myLine & "DateFlag" & vbTab
        If chkShelfLife.Checked = True Then myLine = myLine & "ShelfLife" & vbTab
        If chkPosCode.Checked = True Then myLine = myLine & "PosCode" & vbTab
        If chkOpenPrice.Checked = True Then myLine = myLine & "OpenPrice" & vbTab
        If chkForcedTare.Checked = True Then myLine = myLine & "ForcedTare" & vbTab
        If chkMessage7.Checked = True Then myLine = myLine & "Message7" & vbTab
        If chkFormatLabelNo1.Checked = True Then myLine = myLine & "LabelFormatNo1" & vbTab
        If chkLogo1.Checked = True Then myLine = myLine & "Logo1" & vbTab
        If chkExMessage2.Checked = True Then myLine = myLine & "ExMessage2" & vbTab
        If chkCoupon.Checked = True Then myLine = myLine & "Coupon" & vbTab

        ' Each checked description adds two columns, a font column and then the text, matching the
        ' pair ProcessLine writes.
        If chkDesc1.Checked = True Then
            myLine = myLine & "Font1" & vbTab
            myLine = myLine & "Desc1" & vbTab
        End If
        If chkDesc2.Checked = True Then
            myLine = myLine & "Font2" & vbTab
            myLine = myLine & "Desc2" & vbTab
        End If
        If chkDesc3.Checked = True Then
            myLine = myLine & "Font3" & vbTab
            myLine = myLine & "Desc3" & vbTab
        End If
        If chkDesc4.Checked = True Then
            myLine = myLine & "Font4" & vbTab
            myLine = myLine & "Desc4" & vbTab
        End If
        ' Every name is followed by a tab, so the last tab is dropped; with no boxes checked the
        ' header is just "Cmd".
        If Strings.Right(myLine, 1) = vbTab Then
            myLine = Strings.Left(myLine, Len(myLine) - 1)
        End If


        myOutput.WriteLine(myLine)


        ' The files are closed even when ProcessLine throws, so neither stays locked.
        Try
            ' Peek returns -1 at the end of the stream, so the loop reads every line of the
            ' source.
            Do While myInput.Peek <> -1
                myLine = myInput.ReadLine()
                ' Only lines containing "UPR" anywhere become output rows; all other lines are
                ' skipped.
                If InStr(myLine, "UPR") > 0 Then
                    myOutput.WriteLine(ProcessLine(myLine))
                End If
            Loop
        Finally
            myOutput.Close()
            myInput.Close()
        End Try
        ' The message appears only if the loop finishes; an exception from ProcessLine skips it
        ' after the files are closed.
        MsgBox("Conversion Complete!")
    End Sub

    ''' <summary>
    ''' Builds one tab-separated row from a source line. Columns appear only for checked boxes and
    ''' in the header's order, so a row lines up with the header only while both follow the same
    ''' boxes.
    ''' </summary>
    Private Function ProcessLine(ByVal textLine As String) As String
        Dim myArray() As String
        Dim myreturnString As String = ""

        ' TextBox2 holds the delimiter as a character code: "124" splits on "|" and "9" splits on
        ' a tab. Text that is not numeric makes CInt throw.
        myArray = Split(textLine, Chr(CInt(TextBox2.Text)))
        myreturnString = ("A" & vbTab)
        'Plu_No
        If chkPlu_No.Checked = True Then
            myreturnString = myreturnString & GetFieldValue("PNO", myArray) & vbTab
        End If
        'SalesMode
        If chkSalesMode.Checked = True Then
            ' With "PLUM" selected, the value comes from the UME field: "FP" gives 1, and anything
            ' else, including a missing field, gives 0. Any other choice writes only the first
            ' character of the combo text.
            Select Case cboSalesMode.Text
                Case "PLUM"
                    myreturnString = myreturnString & IIf(GetFieldValue("UME", myArray) = "FP", 1, 0) & vbTab
                Case Else
                    myreturnString = myreturnString & Strings.Left(cboSalesMode.Text, 1) & vbTab
            End Select


        End If
        'UnitPrice
        If chkUnitPrice.Checked = True Then
            myreturnString = myreturnString & GetFieldValue("UPR", myArray) & vbTab
        End If
        'Tare
        If chkTare.Checked = True Then
            ' A "0" is appended to the tare field value, so "25" is written as "250"; a missing
            ' WTA field writes just "0".
            myreturnString = myreturnString & GetFieldValue("WTA", myArray) & "0" & vbTab
        End If

        'DateFlag
        If chkDateFlag.Checked = True Then
            ' Only the first character of the combo text is written, so every choice must start
            ' with its code character.
            myreturnString = myreturnString & Strings.Left(cboDateFlag.Text, 1) & vbTab
        End If
        'ShelfLife
        If chkShelfLife.Checked = True Then
            myreturnString = myreturnString & GetFieldValue("SLI", myArray) & vbTab
        End If
        'PosCode
        If chkPosCode.Checked = True Then
            myreturnString = myreturnString & GetFieldValue("UPC", myArray) & vbTab
        End If

        'OpenPrice
        If chkOpenPrice.Checked = True Then
            myreturnString = myreturnString & Strings.Left(cboOpenPrice.Text, 1) & vbTab
        End If
        'ForcedTare
        If chkForcedTare.Checked = True Then
            Select Case cboForcedTare.Text
                Case "PLUM"
                    ' Under "PLUM", the FTA field maps "Y" to 1 and anything else to 2. Otherwise
                    ' the first character of the combo text is written.
                    myreturnString = myreturnString & IIf(GetFieldValue("FTA", myArray) = "Y", 1, 2) & vbTab
                Case Else
                    myreturnString = myreturnString & Strings.Left(cboForcedTare.Text, 1) & vbTab
            End Select
        End If
        'Message7
        If chkMessage7.Checked = True Then
            ' The Message7 column takes the PNO field value, the same value as the Plu_No column.
            myreturnString = myreturnString & GetFieldValue("PNO", myArray) & vbTab
        End If

        'LabelFormatNo1
        If chkFormatLabelNo1.Checked = True Then
            ' The numeric boxes are written as they stand, whatever the source line holds, so
            ' these columns are the same on every row.
            myreturnString = myreturnString & numFormatLabelNo1.Value & vbTab
        End If

        'Logo1
        If chkLogo1.Checked = True Then
            myreturnString = myreturnString & numLogo1.Value & vbTab
        End If
        'ExMessage2
        If chkExMessage2.Checked = True Then
            myreturnString = myreturnString & numExMessage2.Value & vbTab
        End If
        'Coupon
        If chkCoupon.Checked = True Then
            myreturnString = myreturnString & numCoupon.Value & vbTab
        End If

        'Desc1
        If chkDesc1.Checked = True And Not Trim(GetFieldValue("DN1", myArray)) = "" Then
            Select Case cboFont1.Text
                Case "7"
                    myreturnString = myreturnString & "2" & vbTab
                Case "6"
                    myreturnString = myreturnString & "E" & vbTab
                Case "5"
                    myreturnString = myreturnString & "I" & vbTab
                Case "4"
                    myreturnString = myreturnString & "H" & vbTab
                Case "3"
                    myreturnString = myreturnString & "1" & vbTab
                Case "2"
                    myreturnString = myreturnString & "0" & vbTab
                Case "1"
                    myreturnString = myreturnString & "G" & vbTab
            End Select
            ' The description is written untrimmed; only the emptiness test above trims it.
            myreturnString = myreturnString & GetFieldValue("DN1", myArray) & vbTab
        ElseIf chkDesc1.Checked = True Then
            ' An empty description still writes its font and description columns, empty, so the
            ' row keeps the header's columns.
            myreturnString = myreturnString & vbTab & vbTab
        End If
        'Desc2
        If chkDesc2.Checked = True And Not Trim(GetFieldValue("DN2", myArray)) = "" Then
            Select Case cboFont2.Text
                Case "7"
                    myreturnString = myreturnString & "2" & vbTab
                Case "6"
                    myreturnString = myreturnString & "E" & vbTab
                Case "5"
                    myreturnString = myreturnString & "I" & vbTab
                Case "4"
                    myreturnString = myreturnString & "H" & vbTab
                Case "3"
                    myreturnString = myreturnString & "1" & vbTab
                Case "2"
                    myreturnString = myreturnString & "0" & vbTab
                Case "1"
                    myreturnString = myreturnString & "G" & vbTab
            End Select
            myreturnString = myreturnString & GetFieldValue("DN2", myArray) & vbTab
        ElseIf chkDesc2.Checked = True Then
            myreturnString = myreturnString & vbTab & vbTab
        End If
        'Desc3
        If chkDesc3.Checked = True And Not Trim(GetFieldValue("DN3", myArray)) = "" Then
            Select Case cboFont3.Text
                Case "7"
                    myreturnString = myreturnString & "2" & vbTab
                Case "6"
                    myreturnString = myreturnString & "E" & vbTab
                Case "5"
                    myreturnString = myreturnString & "I" & vbTab
                Case "4"
                    myreturnString = myreturnString & "H" & vbTab
                Case "3"
                    myreturnString = myreturnString & "1" & vbTab
                Case "2"
                    myreturnString = myreturnString & "0" & vbTab
                Case "1"
                    myreturnString = myreturnString & "G" & vbTab
            End Select
            myreturnString = myreturnString & GetFieldValue("DN3", myArray) & vbTab
        ElseIf chkDesc3.Checked = True Then
            myreturnString = myreturnString & vbTab & vbTab
        End If
        'Desc4
        If chkDesc4.Checked = True And Not Trim(GetFieldValue("DN4", myArray)) = "" Then
            Select Case cboFont4.Text
                Case "7"
                    myreturnString = myreturnString & "2" & vbTab
                Case "6"
                    myreturnString = myreturnString & "E" & vbTab
                Case "5"
                    myreturnString = myreturnString & "I" & vbTab
                Case "4"
                    myreturnString = myreturnString & "H" & vbTab
                Case "3"
                    myreturnString = myreturnString & "1" & vbTab
                Case "2"
                    myreturnString = myreturnString & "0" & vbTab
                Case "1"
                    myreturnString = myreturnString & "G" & vbTab
            End Select
            myreturnString = myreturnString & GetFieldValue("DN4", myArray) & vbTab
        ElseIf chkDesc4.Checked = True Then
            myreturnString = myreturnString & vbTab & vbTab
        End If


        ' Drops the tab after the last column, as the header does; a row with no boxes checked is
        ' just "A".
        If Strings.Right(myreturnString, 1) = vbTab Then
            myreturnString = Strings.Left(myreturnString, Len(myreturnString) - 1)
        End If

        Return myreturnString
    End Function
    ''' <summary>
    ''' Returns the rest of the first field whose start matches FieldID, ignoring case, or an empty
    ''' string if no field matches. For example, fields {"PNO12", "upr3.50"} with "UPR" give "3.50".
    ''' The first matching field wins, so later fields with the same prefix are ignored.
    ''' </summary>
    Private Function GetFieldValue(ByVal FieldID As String, ByVal myArray() As String) As String
        Dim fieldCounter As Integer = 0
        Dim LookFor As String
        Dim myreturnString As String = ""

        For fieldCounter = 0 To UBound(myArray)
            LookFor = Strings.UCase(Strings.Left(myArray(fieldCounter), Len(FieldID)))
            If LookFor = Strings.UCase(FieldID) Then
                myreturnString = Mid(myArray(fieldCounter), Len(FieldID) + 1)
                Exit For
            End If
        Next
        Return myreturnString

    End Function

    ''' <summary>
    ''' The font combo follows its own check box, which chkDesc1 sets, so ticking a description also
    ''' enables its font choice.
    ''' </summary>
    Private Sub chkFont1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFont1.CheckedChanged

        cboFont1.Enabled = chkFont1.Checked
    End Sub

    ''' <summary>
    ''' Setting chkFont1 here raises its CheckedChanged event, which enables or disables cboFont1.
    ''' </summary>
    Private Sub chkDesc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDesc1.CheckedChanged
        chkFont1.Checked = chkDesc1.Checked
    End Sub

    Private Sub chkFont2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFont2.CheckedChanged

        cboFont2.Enabled = chkFont2.Checked
    End Sub


    Private Sub chkDesc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDesc2.CheckedChanged

        chkFont2.Checked = chkDesc2.Checked
    End Sub

    ''' <summary>
    ''' Only the label's enabled state changes; the Message7 value itself always comes from the
    ''' source line.
    ''' </summary>
    Private Sub chkMessage7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessage7.CheckedChanged
        lblMessage7.Enabled = chkMessage7.Checked
    End Sub

    Private Sub chkLogo1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogo1.CheckedChanged

        numLogo1.Enabled = chkLogo1.Checked
    End Sub

    Private Sub chkExMessage2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExMessage2.CheckedChanged

        numExMessage2.Enabled = chkExMessage2.Checked
    End Sub
    Private Sub chkCoupon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCoupon.CheckedChanged

        numCoupon.Enabled = chkCoupon.Checked
    End Sub

    Private Sub chkFormatLabelNo1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFormatLabelNo1.CheckedChanged

        numFormatLabelNo1.Enabled = chkFormatLabelNo1.Checked
    End Sub

    ''' <summary>
    ''' Both checking and unchecking reset the selection to the first item, so a choice made before
    ''' unchecking is lost.
    ''' </summary>
    Private Sub chkSalesMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSalesMode.CheckedChanged

        cboSalesMode.Enabled = chkSalesMode.Checked
        cboSalesMode.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' As with sales mode, every toggle resets the date flag choice to the first item.
    ''' </summary>
    Private Sub chkDateFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateFlag.CheckedChanged

        cboDateFlag.Enabled = chkDateFlag.Checked
        cboDateFlag.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Every toggle resets the open-price choice to the first item.
    ''' </summary>
    Private Sub chkOpenPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOpenPrice.CheckedChanged

        cboOpenPrice.Enabled = chkOpenPrice.Checked
        cboOpenPrice.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Every toggle resets the forced-tare choice to the first item, so a re-checked box starts
    ''' from that item again.
    ''' </summary>
    Private Sub chkForcedTare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkForcedTare.CheckedChanged

        cboForcedTare.Enabled = chkForcedTare.Checked
        cboForcedTare.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Shows the about box modally, owned by this form.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        My.Forms.AboutBox1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' This uses the same chain as Desc1: setting chkFont3 triggers the handler that enables
    ''' cboFont3.
    ''' </summary>
    Private Sub chkDesc3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDesc3.CheckedChanged
        chkFont3.Checked = chkDesc3.Checked
    End Sub

    ''' <summary>
    ''' Setting chkFont4 triggers the handler that enables cboFont4.
    ''' </summary>
    Private Sub chkDesc4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDesc4.CheckedChanged
        chkFont4.Checked = chkDesc4.Checked
    End Sub

    Private Sub chkFont3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFont3.CheckedChanged

        cboFont3.Enabled = chkFont3.Checked
    End Sub

    Private Sub chkFont4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFont4.CheckedChanged

        cboFont4.Enabled = chkFont4.Checked

    End Sub
End Class
