' Turns a scanned 15-character ear-tag string into country, holding, animal and check-digit
' fields, shows them, and appends one row per tag to a list box. Scanning fills tbEID, and its
' TextChanged handler does all the parsing; the parsed parts are kept in form-level fields.
' BtnVikt_Click later reads those fields to build a weighted row, so weight entry must follow a
' scan. The species radio buttons decide whether the check digit stays separate (cattle) or is
' joined to the animal number (sheep). The list can be sorted, cleared, pruned with Delete, saved
' and loaded as plain text lines.
Public Class Form1
    Dim i, j As Integer
    Dim individ12, ktrlnr As Integer
    Dim _press As Integer

    Dim eid, senr, land, individnr, ksiffra, rad As String
    Dim sIndivid12, sKtrlnr, sVikt As String

    ''' <summary>
    ''' Builds a semicolon-separated row with the weight and a fixed "kg" unit from the fields left
    ''' by the last scan, so its column order matches the header row from CbVikt_CheckedChanged.
    ''' </summary>
    Private Sub BtnVikt_Click(sender As Object, e As EventArgs) Handles BtnVikt.Click
        sVikt = TbVikt.Text
        If RbNot.Checked = True Then
            rad = land & ";" & senr & ";" & individnr & ";" & ksiffra & ";" & sVikt & ";" & "kg"

        Else
            rad = land & ";" & senr & ";" & individnr & ";" & sVikt & ";" & "kg"

        End If
        lbLista.Items.Add(rad)
        LbAntaliLista.Text = "Antal i lista: " & Str(lbLista.Items.Count)

        tbEID.Text = ""
        tbEID.Focus()

    End Sub

    ''' <summary>
    ''' Appends each line of the chosen file to the existing list rather than replacing it, then
    ''' refreshes the count label.
    ''' </summary>
    Private Sub BtnOpenFile_Click(sender As Object, e As EventArgs) Handles BtnOpenFile.Click
        Dim fileNum As Integer
        Dim strTextLine, path As String
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True


        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            path = openFileDialog1.FileName

        Else
            Exit Sub
        End If

        ' Assign unused file number.
        fileNum = FreeFile()

        ' Connect to file.
        FileOpen(fileNum, path, OpenMode.Input)


        ' Read data from file.
        Do While EOF(fileNum) = False
            strTextLine = LineInput(fileNum)

            lbLista.Items.Add(strTextLine)

        Loop

        FileClose(fileNum)
        LbAntaliLista.Text = "Antal i lista: " & Str(lbLista.Items.Count)

    End Sub


    ''' <summary>
    ''' Adds a header row only when weight mode is switched on, with the same column order
    ''' BtnVikt_Click writes for the current species, so the header comes before the weighted rows
    ''' that follow it.
    ''' </summary>
    Private Sub CbVikt_CheckedChanged(sender As Object, e As EventArgs) Handles CbVikt.CheckedChanged
        If CbVikt.Checked = True Then
            If RbFar.Checked = True Then
                rad = "Land" & ";" & "PPN" & ";" & "Individnr" & ";" & "Vikt" & ";" & "Enhet"
            Else
                rad = "Land" & ";" & "PPN" & ";" & "Individnr" & ";" & "Kontrollsiffra" & ";" & "Vikt" & ";" & "Enhet"
            End If
            lbLista.Items.Add(rad)

        End If
        tbEID.Focus()
    End Sub

    ''' <summary>
    ''' Both pictures sit at the same location, so switching the mode swaps which animal image
    ''' shows.
    ''' </summary>
    Private Sub RbFar_CheckedChanged(sender As Object, e As EventArgs) Handles RbFar.CheckedChanged
        If RbFar.Checked = True Then
            RbNot.Checked = False
            pbSheep.Visible = True
            pbCow.Visible = False
            tbEID.Focus()
        End If
    End Sub

    Private Sub RbNot_CheckedChanged(sender As Object, e As EventArgs) Handles RbNot.CheckedChanged
        If RbNot.Checked = True Then
            RbFar.Checked = False
            pbSheep.Visible = False
            pbCow.Visible = True
            tbEID.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The whole list is joined into one string, one item per line, and then written to the chosen
    ''' file.
    ''' </summary>
    Private Sub BtnSparaLista_Click(sender As Object, e As EventArgs) Handles BtnSparaLista.Click
        Dim radText, path As String
        Dim fileNum As Integer
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.RestoreDirectory = True


        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            path = saveFileDialog1.FileName

        Else

            Exit Sub
        End If

        ' Assign unused file number.
        fileNum = FreeFile()

        ' Connect to file.
        FileOpen(fileNum, path, OpenMode.Output)


        For Each row As String In lbLista.Items
            radText &= row & vbNewLine
        Next
        Print(fileNum, radText)

        FileClose(fileNum)


    End Sub

    Private Sub BtnRensa_Click(sender As Object, e As EventArgs) Handles BtnRensa.Click
        Dim msg As MsgBoxResult
        ' Only Yes clears the list, which leaves files saved earlier untouched.
        msg = MsgBox("Tidigare sparad lista påverkas inte. Vill du rensa listan?", vbYesNo)
        If msg = vbYes Then
            lbLista.Items.Clear()
        End If
        LbAntaliLista.Text = "Antal i lista: " & Str(lbLista.Items.Count)
    End Sub

    ''' <summary>
    ''' The button caption holds the toggle state; turning Sorted off keeps the current order and
    ''' does not restore the insertion order.
    ''' </summary>
    Private Sub BtnSortera_Click(sender As Object, e As EventArgs) Handles BtnSortera.Click
        If BtnSortera.Text = "Sortera" Then
            lbLista.Sorted = True
            BtnSortera.Text = "Sortera inte"
        Else
            lbLista.Sorted = False
            BtnSortera.Text = "Sortera"
        End If
    End Sub

    ''' <summary>
    ''' Each assignment raises tbEID_TextChanged, so any generated value that is exactly 15
    ''' characters long is parsed and listed as a scan.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For j = 1 To 50


            individ12 = Int(Rnd() * 8999) + 999
            sIndivid12 = Trim(Str(individ12))
            ktrlnr = Int(Rnd() * 10)
            sKtrlnr = Trim(Str(ktrlnr))

            tbEID.Text = "7520778899" & sIndivid12 & sKtrlnr
        Next
    End Sub

    Private Sub btnX_Click(sender As Object, e As EventArgs) Handles btnX.Click
        tbEID.Text = ""
        tbEID.Focus()
    End Sub


    ''' <summary>
    ''' Acts only when the text reaches exactly 15 characters; shorter input and the reset to ""
    ''' further down fall through the Select.
    ''' </summary>
    Private Sub tbEID_TextChanged(sender As Object, e As EventArgs) Handles tbEID.TextChanged
        Select Case Len(tbEID.Text)
            Case 15

                i = i + 1
                eid = tbEID.Text
                ' The first three digits choose the country code, and any code not in the table
                ' becomes "00".
                land = Mid(eid, 1, 3)


                Select Case land
                    Case "752"
                        land = "SE"
                    Case "246"
                        land = "FI"
                    Case "578"
                        land = "NO"
                    Case "208"
                        land = "DK"
                    Case "276"
                        land = "DE"
                    Case "428"
                        land = "LV"
                    Case "233"
                        land = "EE"
                    Case "440"
                        land = "LT"
                    Case "616"
                        land = "PL"
                    Case "250"
                        land = "FR"
                    Case Else
                        land = "00"

                End Select

                ' Example "752012345678901": country SE, holding "123456" (characters 5 to 10, so
                ' character 4 is not read), animal "7890", check digit "1"; in sheep mode the
                ' animal number becomes "78901".
                senr = Mid(eid, 5, 6)
                lblSEnr.Text = senr
                lblLand.Text = land

                individnr = Mid(eid, 11, 4)
                ksiffra = Mid(eid, 15, 1)

                If RbNot.Checked = True Then
                    lblIndivid.Text = individnr
                    lblKsiffra.Text = ksiffra

                Else
                    lblIndivid.Text = individnr & ksiffra
                    lblKsiffra.Text = ""
                    individnr = lblIndivid.Text

                End If

                'Fältordning Nötkreatur = Land, SE-nr, Individnummer, Kontrollsiffra, Vikt, Enhet

                If RbNot.Checked = True Then
                    rad = land & " " & senr & " " & individnr & " " & ksiffra
                    ' In weight mode the row is not added here: focus moves to the weight box, and
                    ' the scanned text and parsed fields stay set for BtnVikt_Click.
                    If CbVikt.Checked = True Then
                        TbVikt.Focus()
                        Exit Sub
                    End If
                Else
                    rad = land & " " & senr & " " & individnr
                    If CbVikt.Checked = True Then
                        TbVikt.Focus()
                        Exit Sub
                    End If

                End If

                lbLista.Items.Add(rad)
                LbAntaliLista.Text = "Antal i lista: " & Str(lbLista.Items.Count)

                ' Clearing the box raises TextChanged again with length 0, which does nothing and
                ' readies the field for the next scan.
                tbEID.Text = ""
                tbEID.Focus()


        End Select

    End Sub

    Private Sub lbLista_KeyDown(sender As Object, e As KeyEventArgs) Handles lbLista.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Removes the selected row, and the count label is refreshed.
            lbLista.Items.Remove(lbLista.SelectedItem)
            LbAntaliLista.Text = "Antal i lista: " & Str(lbLista.Items.Count)
        End If
    End Sub


    ''' <summary>
    ''' Only every second Enter submits the weight; the counter is kept between visits to the box
    ''' and resets after each submit.
    ''' </summary>
    Private Sub TbVikt_KeyDown(sender As Object, e As KeyEventArgs) Handles TbVikt.KeyDown
        If e.KeyCode = Keys.Enter Then
            _press += 1
            If _press = 2 Then
                BtnVikt_Click(sender, New EventArgs)
                _press = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting all means a new weight replaces the old one rather than being appended to it.
    ''' </summary>
    Private Sub TbVikt_GotFocus(sender As Object, e As EventArgs) Handles TbVikt.GotFocus
        TbVikt.SelectAll()
    End Sub
End Class
