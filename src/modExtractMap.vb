Module modExtractMap
    Public strSections() As String                   'array to hold sections
    Public lngSectionCount As Long                     'var to hold number of sections returned

    'Parsing key value pairs in INI file
    Public strKeys() As String                       'array to key names returned
    Public lngKeyCount As Long                         'var to hold number of keys returned
    Public lngValues() As Long                         'var to hold values of each key in the current section
    Public vntKeyFactors As Object                         'array to hold map factors for each map type returned from enumeration of each key

    Public Function ParseSections(ByVal initype As String) As Boolean
        Dim thefilename As String
        Dim ret_msg As Integer
        thefilename = App_Path() & "inifiles\" & "type_" & initype & ".ini"
        If (FileExists(thefilename)) = False Then
            MsgBoxEx("An INI file for type " & initype & " files must be added to the " & _
                     App_Path() & "inifiles folder", 4, vbExclamation, "Extract type " & initype & " map")
            ParseSections = False
            Exit Function
        End If
        ret_msg = MsgBox("The map type has been identified as a type " & initype & vbCrLf & vbCrLf & _
                                "Would you like to choose a sub-variant INI type for extracting this map?", MsgBoxStyle.YesNo, "Alternate INI types")
        If ret_msg = vbYes Then
            If OpenFile(ffrmMain.dlgOpen, 9, App_Path() & "inifiles", "*.ini", "Open File", "", 0, False) Then
                thefilename = ffrmMain.dlgOpen.FileName
            End If
        End If

        ffrmLdSoft.m_file.path = thefilename

        'Reset strSections
        Erase strSections
        ffrmLdSoft.m_file.EnumerateAllSections(strSections, lngSectionCount)
        ParseSections = True
    End Function

    Public Function ParseKeys(ByVal Section As String) As Boolean
        'enumerate keys in each section to determine real params stored therein
        'note: for this app, sections correspond to map type and contain the 
        'appropriate key value pairs for that particular map type

        'Reset strKeys
        Erase strKeys
        ffrmLdSoft.m_file.Section = Section
        ffrmLdSoft.m_file.EnumerateCurrentSection(strKeys, lngKeyCount)
        ParseKeys = True
    End Function

    Function StripString(ByVal str As String) As String
        Dim temp As Integer
        temp = InStr(1, str, "#", CompareMethod.Text)
        If temp > 0 Then
            StripString = Left(str, temp - 1)
        Else
            StripString = str
        End If
    End Function

    Public Sub GetValues(ByVal Section As String)
        Dim i As Integer
        Dim str(0 To 12)
        With ffrmLdSoft
            'we first read the keys - since these hold the appropriate fields for each map type
            ParseKeys(Section)
            For i = LBound(strKeys) To UBound(strKeys)
                .m_file.Key = strKeys(i)
                If strKeys(i) = "address" Then
                    str(0) = StripString(.m_file.value)
                ElseIf strKeys(i) = "number" Then
                    str(1) = StripString(.m_file.value)
                ElseIf strKeys(i) = "rowlngthaddress" Then
                    str(2) = StripString(.m_file.value)
                ElseIf strKeys(i) = "collngthaddress" Then
                    str(3) = StripString(.m_file.value)
                ElseIf strKeys(i) = "rowaxisaddress" Then
                    str(4) = StripString(.m_file.value)
                ElseIf strKeys(i) = "colaxisaddress" Then
                    str(5) = StripString(.m_file.value)
                ElseIf strKeys(i) = "number_rows" Then
                    str(6) = StripString(.m_file.value)
                ElseIf strKeys(i) = "number_maps" Then
                    str(7) = StripString(.m_file.value)
                ElseIf strKeys(i) = "row_address_offset" Then
                    str(8) = StripString(.m_file.value)
                ElseIf strKeys(i) = "lngthaddress" Then
                    str(9) = StripString(.m_file.value)
                ElseIf strKeys(i) = "axisaddress" Then
                    str(10) = StripString(.m_file.value)
                ElseIf strKeys(i) = "MaxPoints" Then
                    str(11) = StripString(.m_file.value)
                ElseIf strKeys(i) = "Repeat" Then                                           'some sections dont specify a repeating variable
                    str(12) = StripString(.m_file.value)
                End If
            Next i
        End With
        'assign all returned values to vntKeyFactors
        vntKeyFactors = str

        ReDim lngValues(0 To UBound(vntKeyFactors))
        'read and convert the values for each key to numeric values
        For i = LBound(vntKeyFactors) To UBound(vntKeyFactors)
            If vntKeyFactors(i) Is Nothing OrElse vntKeyFactors(i).ToString.Trim = "" Then
                lngValues(i) = 0
            Else
                lngValues(i) = CLng(vntKeyFactors(i).ToString.Trim)
            End If
        Next i
    End Sub

End Module
