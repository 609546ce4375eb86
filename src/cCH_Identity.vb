''' <summary>
''' Reads a unit's identity values through the connection form's communication object and keeps them
''' in properties. Query takes a field code and fetches each value through RetrieveData, which
''' forwards the code to CCP_EXCHANGE_ID with a second argument of 2. Query then copies each result
''' into the matching property. Codes 1 to 9 fill the string properties, &amp;HB fills ModuleID, and
''' &amp;HFF fills all of them. Every property can also be set directly without any exchange.
''' </summary>
Public Class cCH_Identity
    ''' <summary>
    ''' Filled from field code &amp;HB, not from the 1 to 9 range used by the string fields.
    ''' </summary>
    Private mvarModuleID As Long           'local copy
    Private mvarCustCalPN As String        'local copy
    Private mvarCustPN As String           'local copy
    Private mvarProdDesc As String         'local copy
    Private mvarMfgName As String          'local copy
    Private mvarMfgDate As String          'local copy
    Private mvarSN As String               'local copy
    Private mvarProductPN As String        'local copy
    Private mvarBloaderPN As String        'local copy
    Private mvarFirmwarePN As String       'local copy

    Public Property ModuleID() As Long
        Get
            ModuleID = mvarModuleID
        End Get
        Set(ByVal value As Long)
            mvarModuleID = value
        End Set
    End Property

    Public Property CustCalPN() As String
        Get
            CustCalPN = mvarCustCalPN
        End Get
        Set(ByVal value As String)
            mvarCustCalPN = value
        End Set
    End Property
    Public Property CustPN() As String
        Get
            CustPN = mvarCustPN
        End Get
        Set(ByVal value As String)
            mvarCustPN = value
        End Set
    End Property

    Public Property ProdDesc() As String
        Get
            ProdDesc = mvarProdDesc
        End Get
        Set(ByVal value As String)
            mvarProdDesc = value
        End Set
    End Property

    Public Property MfgName() As String
        Get
            MfgName = mvarMfgName
        End Get
        Set(ByVal value As String)
            mvarMfgName = value
        End Set
    End Property

    Public Property MfgDate() As String
        Get
            MfgDate = mvarMfgDate
        End Get
        Set(ByVal value As String)
            mvarMfgDate = value
        End Set
    End Property

    Public Property SN() As String
        Get
            SN = mvarSN
        End Get
        Set(ByVal value As String)
            mvarSN = value
        End Set
    End Property
    Public Property ProductPN() As String
        Get
            ProductPN = mvarProductPN
        End Get
        Set(ByVal value As String)
            mvarProductPN = value
        End Set
    End Property
    Public Property BloaderPN() As String
        Get
            BloaderPN = mvarBloaderPN
        End Get
        Set(ByVal value As String)
            mvarBloaderPN = value
        End Set
    End Property
    Public Property FirmwarePN() As String
        Get
            FirmwarePN = mvarFirmwarePN
        End Get
        Set(ByVal value As String)
            mvarFirmwarePN = value
        End Set
    End Property

    ''' <summary>
    ''' Field defaults to &amp;HFF, which reads everything. The function returns True for a
    ''' recognized code. Any other code changes no property and returns the Boolean default, False.
    ''' </summary>
    Public Function Query(Optional Field As Byte = &HFF) As Boolean
        Dim dwModuleID As Long
        Dim bIdx As Byte
        ' Slots 0 to 9 exist but slot 0 is never used, so field code n lands in slot n.
        Dim aIDFields(9) As String
        Select Case Field
            Case &HFF    'retrieve all values
                ' Codes are read in order 1 through 9, one exchange each, then &HB. A full query
                ' therefore makes ten calls.
                For bIdx = 1 To 9
                    aIDFields(bIdx) = RetrieveData(bIdx)
                Next
                ' The Object reply is converted to Long on assignment. Because RetrieveData has
                ' already turned non-numeric replies into 0, a reply of "ABC" ends up as ModuleID
                ' 0.
                dwModuleID = RetrieveData(&HB)
                Query = True
                'map into fields
                ProductPN = aIDFields(1)
                FirmwarePN = aIDFields(2)
                SN = aIDFields(3)
                BloaderPN = aIDFields(4)
                MfgDate = aIDFields(5)
                MfgName = aIDFields(6)
                CustPN = aIDFields(7)
                CustCalPN = aIDFields(8)
                ProdDesc = aIDFields(9)
                ModuleID = dwModuleID
            Case 1 To 9
                ' Only the requested code is read. For example, Field 3 reads code 3 and changes
                ' only SN, and every other property keeps its earlier value.
                aIDFields(Field) = RetrieveData(Field)
                Query = True
                'map into fields
                Select Case Field
                    Case 1
                        ProductPN = aIDFields(1)
                    Case 2
                        FirmwarePN = aIDFields(2)
                    Case 3
                        SN = aIDFields(3)
                    Case 4
                        BloaderPN = aIDFields(4)
                    Case 5
                        MfgDate = aIDFields(5)
                    Case 6
                        MfgName = aIDFields(6)
                    Case 7
                        CustPN = aIDFields(7)
                    Case 8
                        CustCalPN = aIDFields(8)
                    Case 9
                        ProdDesc = aIDFields(9)
                End Select
            ' &HB is 11, so code 10 falls through to Case Else and nothing is read.
            Case &HB
                dwModuleID = RetrieveData(Field)
                Query = True
                ModuleID = dwModuleID
            Case Else
                'skip everything else for now
        End Select


    End Function

    ''' <summary>
    ''' Returns the reply unchanged as Object for codes 1 to 9. Only the module ID reply is checked
    ''' before it is returned.
    ''' </summary>
    Public Function RetrieveData(Field As Byte) As Object
        Dim Result As Object = Nothing
        'call the upper level function to read from ECU
        Result = ffrmConnect.oComm.CCP_EXCHANGE_ID(Field, 2)
        ' A non-numeric reply for code &HB, including Nothing, becomes 0, so the Long conversion
        ' in Query gets a number.
        If Field = &HB Then
            'Module ID stuff handled separately
            If IsNumeric(Result) = False Then Result = 0
        End If
        RetrieveData = Result
       
     
    End Function

End Class
