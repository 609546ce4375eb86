Option Explicit
Module modUpdate
    ''' <summary>
    ''' Mirrors the native structure: its byte size first, then the flags of the control classes to
    ''' register.
    ''' </summary>
    Public Structure tagInitCommonControlsEx
        Public lngSize As Integer
        Public lngICC As Integer
    End Structure
    Public Declare Function InitCommonControlsEx Lib "comctl32.dll" _
       (ByRef iccex As tagInitCommonControlsEx) As Boolean
    Public Const ICC_USEREX_CLASSES As Integer = &H200

    ''' <summary>
    ''' Registers the extended common controls before showing frmUpdate. Errors from that call, such
    ''' as a missing comctl32, are ignored so the form still opens.
    ''' </summary>
    Public Sub Updater()
        On Error Resume Next
        Dim iccex As tagInitCommonControlsEx
        With iccex
            .lngSize = LenB(iccex)
            .lngICC = ICC_USEREX_CLASSES
        End With
        InitCommonControlsEx(iccex) 'Initialize the common controls
        On Error GoTo 0
        frmUpdate.Show()
    End Sub
    Public Function getAppPath()
        getAppPath = IIf(Right(App_Path, 1) = "\", App_Path, App_Path)
    End Function
End Module
