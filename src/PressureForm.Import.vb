' Converts an imported tester data file into pressurebalance entries and merges them into the XML
' store at calvetoFilePath. A file whose first line contains "Piston" is parsed line by line into
' an XmlDocument: a block per piston, then weight sets with their masses. That document is then
' converted to an XDocument. Any other file is loaded directly as XML. Each imported tester is
' matched against stored ones by model and sn, and certificate dates decide which prompt offers
' replacing, adding alongside, or marking "OBSOLETE". The form's event handlers also save a
' changed fluid back to the same store and colour a certificate number red when it carries that
' "OBSOLETE" mark.
Imports System.Xml
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml.Serialization
Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Linq

Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Merges the testers from fileName into the store at calvetoFilePath. Returns True when
    ''' at least one tester was added or replaced. Returns False on an unreadable file, on
    ''' Cancel, or when nothing was added. showPrompts False suppresses most dialogs and picks
    ''' defaults.
    ''' </summary>
    Private Function ImportCALVETOFile(ByVal fileName As String, ByVal showPrompts As Boolean) As Boolean
        'Imports the file specified into a local Data.XML file 
        Dim newHeaderArray As String()
        Dim newWeightSetArray As String()
        Dim newArrayLoadedWeight As String()

        ' Each entry consumes exactly one line of a piston block in the legacy text format, so 23
        ' lines follow every "Piston" header. Five of them are "skip" lines that are read and
        ' discarded. Reordering or removing an entry shifts every later field onto the wrong line.
        newHeaderArray = {"manufacturer", "model", "sn", "desgrav", "skip", "range", "pistsn", "A0", "skip", "mass", "skip", "dist", "skip", "skip", _
                       "pfactor", "certNo", "certDate", "specPerc", "specPress", "reference", "tcoeff", "fluid", "fluden"}
        ' Nine lines follow each "Weight Set" header. The "alphanum" line is never stored; it only
        ' decides whether weight IDs get renumbered.
        newWeightSetArray = {"skip", "wsname", "hasadaptor", "convFactor", "units", "minP", "maxP", "alphanum", "skip"}
        ' Each weight occupies four consecutive lines, read in this order.
        newArrayLoadedWeight = {"ID", "Pressure", "Mass", "MassU"}

        ' Becomes True only when at least one tester is added or replaced. It is returned after
        ' the store has been saved.
        Dim importSuccess As Boolean = False
        Dim FileStream As System.IO.Stream = Nothing
        Try
            ' Open and read failures here, and any conversion exception further down, fall through
            ' to the outer Catch. That Catch shows its message even when showPrompts is False.
            FileStream = New System.IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim streamReader As New System.IO.StreamReader(FileStream)
            Dim newDocument As New XmlDocument()
            Dim calvetoNode As XmlNode = newDocument.CreateElement("aplxdata")
            Dim pressureBalanceNode As XmlNode = newDocument.CreateElement("pressurebalance")
            Dim newNode As XmlNode
            Dim newNode2 As XmlNode
            Dim newNode3 As XmlNode
            Dim newNode4 As XmlNode
            Dim newNode5 As XmlNode
            Dim newNode6 As XmlNode
            Dim newNode7 As XmlNode
            ' Holds the latest piston's design gravity value so that each weight set can receive a
            ' copy of it.
            Dim desGrav As XmlNode = newDocument.CreateElement("desgrav")
            newDocument.AppendChild(calvetoNode)
            calvetoNode.AppendChild(pressureBalanceNode)

            ' The existing store is loaded before the import is parsed. A missing or malformed
            ' store therefore aborts the whole import through the outer Catch.
            Dim doc2 As XDocument = XDocument.Load(Me.calvetoFilePath)

            Dim importFile As XDocument

            Dim line As String = streamReader.ReadLine()
            ' Only the first line decides the format. Without "Piston" in it, the file is treated
            ' as XML.
            If InStr(line, "Piston", CompareMethod.Text) > 0 Then
                ' The loop ends at the "No More Pistons" marker. It also ends at any line lacking
                ' "Piston", such as a weight set header.
                Do While InStr(line, "Piston", CompareMethod.Text) > 0 And line <> "No More Pistons" 'Potential issue with detection of next piston line and end of too early workaround ok for now
                    Dim canDoVacuumNode As XmlNode = newDocument.CreateElement("canDoVacuum")
                    newNode2 = newDocument.CreateElement("piston")
                    newNode3 = newDocument.CreateElement("range")
                    newNode5 = newDocument.CreateElement("HashCode")
                    newNode6 = newDocument.CreateElement("accuracy")
                    newNode3.AppendChild(newNode6)
                    newNode2.AppendChild(newNode5)
                    newNode2.AppendChild(newNode3)
                    pressureBalanceNode.AppendChild(newNode2)

                    ' Vacuum capability defaults to False. It becomes True only if the range text
                    ' contains "vac" in any letter case.
                    canDoVacuumNode.InnerText = "False"
                    newNode3.AppendChild(canDoVacuumNode)
                    ' Routes each field to one of three places: range-level fields go into the
                    ' range element, specPerc and specPress go into accuracy, and tester-level
                    ' fields go into pressurebalance.
                    For Each x In newHeaderArray  'Load data into the piston, range, other DWT nodes
                        If x <> "skip" Then
                            newNode = newDocument.CreateElement(x)
                            newNode.InnerText = streamReader.ReadLine
                            If newNode.Name = "range" Or newNode.Name = "desgrav" Or newNode.Name = "pistsn" Or newNode.Name = "A0" Or newNode.Name = "A0U" Or newNode.Name = "pfactor" Or _
                                                newNode.Name = "reference" Or newNode.Name = "tcoeff" Or newNode.Name = "dist" Or newNode.Name = "distU" Or newNode.Name = "mass" Or _
                                                newNode.Name = "massU" Then ' if range, desgrav, pistsn, pfactor. reference, tcoeff, dist, mass adds to range node. U's are xN0.5 to negate factor since should be N1
                                ' The pistsn node itself is never appended. Its text is stored in
                                ' the range as an element named "sn" instead.
                                If newNode.Name = "pistsn" Then 'since we have extra piston sn in the format (will eventually remove) but need to migrate piston tester to new format
                                    Dim weirdSN As XmlNode = newDocument.CreateElement("sn") 'the erroneous SN added to range
                                    weirdSN.InnerText = newNode.InnerText
                                    newNode3.AppendChild(weirdSN)
                                ElseIf newNode.Name = "range" Then
                                    Dim range2 As XmlAttribute = newDocument.CreateAttribute("name")  'adds name attribute into range for interface
                                    range2.Value = newNode.InnerText
                                    ' The range text becomes the range's name attribute rather
                                    ' than a child element.
                                    If InStr(LCase(newNode.InnerText), "vac") > 0 Then
                                        canDoVacuumNode.InnerText = "True"
                                    End If
                                    newNode3.Attributes.Append(range2)
                                ElseIf newNode.Name = "desgrav" Then
                                    ' Copied into desGrav before appending, so that the weight
                                    ' sets later get the value of the most recently read piston.
                                    desGrav.InnerText = newNode.InnerText
                                    newNode3.AppendChild(newNode)
                                ElseIf newNode.Name = "A0U" Or newNode.Name = "distU" Or newNode.Name = "massU" Then
                                    newNode.InnerText = newNode.InnerText * 2
                                    newNode3.AppendChild(newNode)
                                Else
                                    newNode3.AppendChild(newNode)
                                End If
                            ElseIf newNode.Name = "specPerc" Or newNode.Name = "specPress" Then
                                ' Specification fields sit under the accuracy element, where minP
                                ' and maxP are added later.
                                newNode6.AppendChild(newNode)
                            Else
                                ' Tester-level fields are added only once. The first piston's
                                ' manufacturer, model, sn, certificate and fluid values win, and
                                ' duplicates from later pistons are dropped.
                                If pressureBalanceNode.Item(newNode.Name) Is Nothing Then
                                    If newNode.Name = "certDate" Then   'replaces certDate with modern format and adds to node
                                        ' Keeps 10 characters starting at the second one, then
                                        ' swaps the first two date parts. For example,
                                        ' "xAA/BB/CCCC" becomes "AA/BB/CCCC" and then
                                        ' "BB/AA/CCCC".
                                        newNode.InnerText = Mid(newNode.InnerText, 2, 10)
                                        Dim newDate1 As String = Mid(newNode.InnerText, 1, 2)
                                        Dim newDate2 As String = Mid(newNode.InnerText, 4, 2)
                                        Dim newDate3 As String = Mid(newNode.InnerText, 7, 4)
                                        newNode.InnerText = newDate2 & "/" & newDate1 & "/" & newDate3
                                        pressureBalanceNode.AppendChild(newNode)
                                    Else
                                        pressureBalanceNode.AppendChild(newNode)
                                    End If

                                End If
                            End If
                        Else
                            ' Skip lines are still read so that the reader stays aligned with the
                            ' field list.
                            line = streamReader.ReadLine
                        End If
                    Next
                    ' The hash is computed over the concatenated A0 and dist text of this range.
                    ' Both elements are always present because both names are in the header list.
                    newNode5.InnerText = MakeDesHash(String.Concat(newNode3("A0").InnerText, newNode3("dist").InnerText), "CHANGEME")
                    ' After the last piston this reads the line following the end marker. The read
                    ' at the next step then takes the weight set header.
                    line = streamReader.ReadLine()  'read next Piston header or the weightset header
                Loop
                'Add the Weight Set
                line = streamReader.ReadLine()  'read next Weight Set header

                ' Each pass builds one weight set. The "No More Weight Sets" marker ends both this
                ' loop and the inner weight loop.
                Do While InStr(line, "Weight Set", CompareMethod.Text) > 0 And line <> "No More Weight Sets" 'Detect next weight header or the end of weight sets
                    'Add the Weight Set
                    Dim isAlphanumericSet As Boolean = True
                    newNode4 = newDocument.CreateElement("weightset")
                    pressureBalanceNode.AppendChild(newNode4)
                    ' A deep clone is needed because an XmlNode can only have one parent.
                    ' Appending desGrav itself would move it from one weight set to the next.
                    newNode4.AppendChild(desGrav.CloneNode(True))
                    For Each x In newWeightSetArray  'read from weightsetarray into weightset node
                        If x = "alphanum" Then 'check if alphanum wieight set
                            ' Any "0" in the alphanum line marks the set as non-alphanumeric, and
                            ' its weight IDs are then replaced by sequence numbers.
                            If InStr(streamReader.ReadLine, "0") > 0 Then
                                isAlphanumericSet = False
                            End If
                        Else
                            If x <> "skip" Then
                                newNode = newDocument.CreateElement(x)
                                newNode.InnerText = streamReader.ReadLine
                                If newNode.Name = "hasadaptor" Then
                                    ' Only "1", after trimming, means an adaptor is present. Any
                                    ' other text is stored as "false".
                                    If Trim(newNode.InnerText) = "1" Then
                                        newNode.InnerText = "true"
                                    Else
                                        newNode.InnerText = "false"
                                    End If
                                End If
                                newNode4.AppendChild(newNode)
                            Else
                                line = streamReader.ReadLine
                            End If
                        End If
                    Next
                    ' Applies to every range imported so far. Values are computed in Single
                    ' precision. For example, minP 10, pfactor 2 and convFactor 0.5 give 10 × 2 ×
                    ' 0.5 = 10. Non-numeric text throws into the outer Catch.
                    For Each rangeNode As XmlNode In newDocument.SelectNodes("descendant::range") 'add min and max Pressures to imported Pressure
                        Dim minP As XmlNode = newDocument.CreateElement("minP")
                        Dim maxP As XmlNode = newDocument.CreateElement("maxP")
                        minP.InnerText = CSng(newNode4("minP").InnerText) * CSng(rangeNode("pfactor").InnerText) * CSng(newNode4("convFactor").InnerText)
                        maxP.InnerText = CSng(newNode4("maxP").InnerText) * CSng(rangeNode("pfactor").InnerText) * CSng(newNode4("convFactor").InnerText)
                        ' Existing limits are kept, so only the first weight set's limits reach
                        ' each range.
                        If rangeNode("accuracy")("minP") Is Nothing Then
                            rangeNode("accuracy").AppendChild(minP)
                        End If

                        If rangeNode("accuracy")("maxP") Is Nothing Then
                            rangeNode("accuracy").AppendChild(maxP)
                        End If

                    Next
                    ' From here on, `line` always holds the next unconsumed line. Each field uses
                    ' it and then advances.
                    line = streamReader.ReadLine()  'reads the first line of the masses 
                    Dim j As Integer = 1
                    ' With an adaptor, numbering starts at 0 so that the adaptor takes ID 0 and
                    ' the first weight becomes 1.
                    If LCase(newNode4("hasadaptor").InnerText) = "true" Then j = 0
                    ' Weights continue until the end marker or the next weight set header.
                    Do While line <> "No More Weight Sets" And InStr(line, "Weight Set", CompareMethod.Text) = 0
                        newNode7 = newDocument.CreateElement("weight")
                        newNode4.AppendChild(newNode7)
                        ' Each field takes the current line and then reads ahead. After the four
                        ' fields, `line` already holds the next weight's ID or a header.
                        For Each x In newArrayLoadedWeight

                            If x <> "skip" Then
                                newNode = newDocument.CreateElement(x)
                                newNode.InnerText = line
                                If newNode.Name = "ID" Then
                                    Dim designation As XmlAttribute = newDocument.CreateAttribute("designation")
                                    designation.Value = newNode.InnerText

                                    ' The original text is kept in the designation attribute. For
                                    ' a non-alphanumeric set, the numeric counter overrides even
                                    ' the "A" substitution. For example, with an adaptor the IDs
                                    ' run 0, 1, 2.
                                    If LCase(newNode.InnerText) = "adaptor a" Then newNode.InnerText = "A" 'if ID is adaptor A, then change to letter A.
                                    If isAlphanumericSet = False Then newNode.InnerText = j
                                    newNode7.Attributes.Append(designation)
                                    j = j + 1

                                End If
                                If newNode.Name = "MassU" Then
                                    ' The round trip through Double normalises the number's text.
                                    ' Non-numeric text throws into the outer Catch.
                                    newNode.InnerText = CDbl(newNode.InnerText)
                                End If
                                newNode7.AppendChild(newNode)
                                line = streamReader.ReadLine
                            Else
                                line = streamReader.ReadLine
                            End If
                        Next
                    Loop 'Weight loop
                Loop 'Weight Set loop

                Try
                    ' Converts the built XmlDocument into LINQ to XML so that both formats are
                    ' merged by the same code below.
                    importFile = XDocument.Parse(newDocument.InnerXml)
                Catch ex As Exception
                    If showPrompts = True Then
                        MsgBox("The file selected is either not a valid CALVETO file or has been corrupted. Please contact Example Calibration Services for a reissue of your data file.")
                    End If
                    streamReader.Close()
                    Return False
                End Try
            Else 'File is not an CALVETO2 rev 420 or earlier file, but may already be in a modern format
                Try
                    ' The file is reopened by name, so the line already consumed by streamReader
                    ' does not affect this load.
                    importFile = XDocument.Load(fileName)
                Catch ex As Exception
                    If showPrompts = True Then
                        MsgBox("The file selected is either not a valid CALVETO file or has been corrupted. Please contact Example Calibration Services for a reissue of your data file.")
                    End If
                    streamReader.Close()
                    Return False
                End Try
            End If

            ' Testers are taken from pressurebalance elements. If there are none, digitalref
            ' elements are used instead.
            Dim object1 = (From TestPressure In importFile.Descendants("pressurebalance")
                           Select TestPressure)

            If object1.Count = 0 Then ' our tester
                object1 = (From TestPressure In importFile.Descendants("digitalref")
                           Select TestPressure)
            End If


            ' New testers are collected here and added to the store only after every comparison.
            ' This means testers in the same file are never compared with each other.
            Dim result = New XElement("aplxdata")
            For Each testPressureFile In object1

                Dim addTester As Boolean = True
                ' The query is lazy and re-evaluated for each imported tester. It therefore
                ' reflects replacements already made earlier in this loop.
                Dim object2 = (From TestPressure In doc2.Descendants("pressurebalance")
                               Select TestPressure)  ' Object 2 is empty if file is empty


                ' With an empty store, every imported tester is added without any prompt.
                If object2.Count = 0 Then ' No testers in original CALVETO file.

                    importSuccess = True
                    result.Add(testPressureFile)
                Else
                    For Each testPressure In object2 ' checks for duplicates and addTester=true if we have tester in file not alreayd in CALVETO or a newer certificate.
                        ' A match needs equal model and sn values. The first matching stored
                        ' tester whose certificate date comparison yields a decision ends the
                        ' scan.
                        If testPressureFile.Elements("model").Value = testPressure.Elements("model").Value AndAlso _
                                testPressureFile.Elements("sn").Value = testPressure.Elements("sn").Value Then

                            ' Both certDate values go through CDate using the current culture.
                            ' Unparsable text throws into the outer Catch, and nothing is saved.
                            If CDate(testPressureFile.Elements("certDate").Value) > CDate(testPressure.Elements("certDate").Value) Then 'file entry newer than CALVETO one
                                'prompt to ask if want to replace old with new
                                'updates if yes
                                Dim replaceResult As MsgBoxResult
                                If showPrompts = True Then
                                    replaceResult = MsgBox("This file contains a tester that is already loaded in CALVETO Pressure. " & vbCrLf & _
                                                       "The certificate date in this file is newer than the existing version. Do you want to update the existing tester with the new data?" & vbCrLf &
                                                       " If not both copies will remain and the older data with be marked obsolete." & vbCrLf & vbCrLf &
                                                       "Details:" & vbCrLf &
                                                       "Tester: " & testPressureFile.Elements("manufacturer").Value & " " & testPressureFile.Elements("model").Value & " S/N:" & testPressureFile.Elements("sn").Value & vbCrLf _
                                                       & "File Certificate: " & testPressureFile.Elements("certNo").Value & "   " & testPressureFile.Elements("certDate").Value & vbCrLf _
                                                       & "Existing Certificate: " & testPressure.Elements("certNo").Value & "   " & testPressure.Elements("certDate").Value, vbYesNoCancel, "Tester update")
                                Else
                                    ' Without prompts, a newer import is added alongside the
                                    ' existing tester rather than replacing it.
                                    replaceResult = MsgBoxResult.No
                                End If

                                If replaceResult = MsgBoxResult.Yes Then
                                    importSuccess = True
                                    addTester = False
                                    ' Replaces the children of the stored element in place. Its
                                    ' own element and position in the store stay the same.
                                    testPressure.ReplaceNodes(testPressureFile.Nodes)
                                    Exit For

                                ElseIf replaceResult = MsgBoxResult.No Then
                                    addTester = True
                                    ' The existing tester is marked only once. The " OBSOLETE"
                                    ' suffix is what turns CertNo red in CertNo_TextChanged.
                                    If InStr(testPressure.Elements("certNo").Value, "OBSOLETE") = 0 Then
                                        If MsgBox("Do you want the older data marked as obsolete?", vbYesNo, "Mark as obsolete?") = MsgBoxResult.Yes Then
                                            testPressure.Elements("certNo").Value = testPressure.Elements("certNo").Value & " OBSOLETE"
                                        End If
                                    End If

                                    Exit For

                                ElseIf replaceResult = MsgBoxResult.Cancel Then
                                    streamReader.Close()
                                    ' Returns False before Save. Replacements already made in doc2
                                    ' during this import are discarded along with everything else.
                                    Exit Function
                                End If

                            ElseIf CDate(testPressureFile.Elements("certDate").Value) < CDate(testPressure.Elements("certDate").Value) Then 'older data
                                'mark as obsolete too old

                                Dim replaceResult As MsgBoxResult
                                If showPrompts = True Then
                                    replaceResult = MsgBox("This file contains a tester that is already loaded in CALVETO Pressure. " & vbCrLf & _
                                                       "The certificate date in this file is older than the existing version. Do you want to replace the existing tester data with this file?" & vbCrLf &
                                                       " If not, both copies will be loaded." & vbCrLf & vbCrLf &
                                                       "Details:" & vbCrLf &
                                                       "Tester: " & testPressureFile.Elements("manufacturer").Value & " " & testPressureFile.Elements("model").Value & " S/N:" & testPressureFile.Elements("sn").Value & vbCrLf _
                                                       & "File Certificate: " & testPressureFile.Elements("certNo").Value & "   " & testPressureFile.Elements("certDate").Value & vbCrLf _
                                                       & "Existing Certificate: " & testPressure.Elements("certNo").Value & "   " & testPressure.Elements("certDate").Value, vbYesNoCancel, "Tester update")
                                Else
                                    ' Without prompts, an older import is added, and the default
                                    ' below marks the imported copy as obsolete.
                                    replaceResult = MsgBoxResult.No
                                End If

                                If replaceResult = MsgBoxResult.Yes Then
                                    importSuccess = True
                                    addTester = False
                                    testPressure.ReplaceNodes(testPressureFile.Nodes)
                                    Exit For


                                ElseIf replaceResult = MsgBoxResult.No Then
                                    addTester = True
                                    ' Here the imported, older copy is marked, not the stored one.
                                    If InStr(testPressureFile.Elements("certNo").Value, "OBSOLETE") = 0 Then
                                        Dim replaceResult2 As MsgBoxResult = MsgBoxResult.Yes
                                        If showPrompts = True Then
                                            replaceResult2 = MsgBox("Do you want the older data marked as obsolete?", vbYesNo, "Mark as obsolete?")
                                        End If
                                        If replaceResult2 = MsgBoxResult.Yes Then
                                            testPressureFile.Elements("certNo").Value = testPressureFile.Elements("certNo").Value & " OBSOLETE"
                                        End If
                                    End If

                                    Exit For
                                ElseIf replaceResult = MsgBoxResult.Cancel Then
                                    'Cancel loading
                                    streamReader.Close()
                                    Exit Function
                                End If

                            ElseIf CDate(testPressureFile.Elements("certDate").Value) = CDate(testPressure.Elements("certDate").Value) Then   'same date as before
                                'assume that the file is the same and not add test result
                                Dim replaceResult As MsgBoxResult = MsgBoxResult.Yes
                                ' Without prompts, an equal date defaults to replacing the stored
                                ' tester.
                                If showPrompts = True Then
                                    replaceResult = MsgBox("This file contains a tester that is already loaded in CALVETO Pressure. " & vbCrLf & _
                                                           "The certificate date in this file the same as the existing version. Do you want to replace the existing tester data with this file? If not, both copies will be loaded" & vbCrLf & vbCrLf &
                                                           "Details:" & vbCrLf &
                                                           "Tester: " & testPressureFile.Elements("manufacturer").Value & " " & testPressureFile.Elements("model").Value & " S/N:" & testPressureFile.Elements("sn").Value & vbCrLf _
                                                           & "File Certificate: " & testPressureFile.Elements("certNo").Value & "   " & testPressureFile.Elements("certDate").Value & vbCrLf _
                                                           & "Existing Certificate: " & testPressure.Elements("certNo").Value & "   " & testPressure.Elements("certDate").Value, vbYesNoCancel, "Tester update")
                                End If

                                If replaceResult = MsgBoxResult.Yes Then
                                    importSuccess = True
                                    addTester = False
                                    testPressure.ReplaceNodes(testPressureFile.Nodes)
                                    Exit For
                                ElseIf replaceResult = MsgBoxResult.No Then
                                    addTester = True
                                    Exit For
                                ElseIf replaceResult = MsgBoxResult.Cancel Then
                                    ' Cancel here skips only this tester. The import continues and
                                    ' is still saved.
                                    addTester = False
                                    Exit For 'nothing changed
                                End If

                            End If

                        End If
                    Next 'test pressure in original file
                    ' Also True when no stored tester matched, so unmatched testers are always
                    ' added.
                    If addTester = True Then
                        importSuccess = True

                        result.Add(testPressureFile)
                    End If
                End If ' if objec2 = 0

            Next ' test pressure in tester file
            ' LINQ to XML copies elements that already have a parent, so the imported elements are
            ' duplicated into the store root.
            doc2.Root.Add(result.Nodes) 'adds the nodes result to the aplxdata node which is the root of doc2. 

            streamReader.Close()
            ' Writing only after every decision means a failure or Cancel earlier leaves the store
            ' file unchanged.
            doc2.Save(calvetoFilePath)

        Catch directoryException As Exception
            ' Catches every exception from parsing, conversion and saving, not only disk errors.
            MessageBox.Show(String.Concat("Cannot read file from disk. Error: ", directoryException.Message))
            importSuccess = False ' nothing was saved
        Finally
            ' Runs on every exit path, including the early returns and Cancel.
            If FileStream IsNot Nothing Then
                FileStream.Close()
            End If

        End Try
        ' Exit Function paths skip this line and return False, which is the function's default
        ' value.
        Return importSuccess
    End Function

    Private Sub cboModelRange_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboModelRange.Enter
        ' Asks only when the chosen fluid differs from the tester's, ignoring case, and neither
        ' fluid is nitrogen.
        If LCase(cboFluid.SelectedItem.ToString) <> LCase(getSelectedDWT.Fluid) AndAlso LCase(getSelectedDWT.Fluid) <> "nitrogen" And LCase(cboFluid.SelectedItem.ToString) <> "nitrogen" Then
            If MsgBox("The test fluid for this tester has been changed. Do you want to save the current fluid as the default fluid for this tester?", vbYesNo) = MsgBoxResult.Yes Then
                Dim doc As XDocument = XDocument.Load(calvetoFilePath)
                ' Every stored tester with the same model, ignoring case, is updated, not only the
                ' selected serial number.
                Dim offer = From TestPressure In doc.Descendants("pressurebalance") _
                            Where LCase(TestPressure.Elements("model").Value) = LCase(getSelectedDWT.Model)
                For Each testPressure In offer
                    ' Sets only the first fluid descendant of each matching tester.
                    testPressure.Descendants("fluid").Value = cboFluid.SelectedItem.ToString
                Next
                doc.Save(calvetoFilePath)

                ' Called after the save, so it runs against the updated store file.
                updatePistonList()
            End If

        End If
    End Sub

    Private Sub btnAddDeletePiston_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDeletePiston.Click
        ' Opens the tester management dialog modally. The menu handler below opens the same
        ' dialog.
        testerManage.ShowDialog()
    End Sub

    Private Sub CertNo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CertNo.TextChanged
        ' The match is case-sensitive, the same casing the import appends when marking obsolete
        ' data.
        If InStr(CertNo.Text, "OBSOLETE") > 0 Then
            CertNo.ForeColor = Color.Red
        Else
            CertNo.ForeColor = Color.Black
        End If
    End Sub

    Private Sub DeadWeightTesterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadWeightTesterToolStripMenuItem.Click
        testerManage.ShowDialog()
    End Sub

    Private Sub TestConditionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the dialog modally. No Handles clause ties this method to the menu item's Click
        ' event.
        frmGravity.ShowDialog()
    End Sub
End Class
