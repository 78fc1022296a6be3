' Wraps one shared NBioBSP COM object and the search, device, extraction, matching and
' fingerprint-data interfaces taken from it. NSDK_Ini must run before any other routine, because
' every function here uses those module-level interfaces and they stay Nothing until it fills
' them; NSDK_Fin releases them again. Capture routines open the device, capture or enroll, close
' it, and return a text-encoded template. Database routines load, save, add, remove, count and
' identify templates through the search interface. Several functions return a Byte status after
' checking the component's ErrorCode, and some also show message boxes or update Form1.
Option Strict Off
Option Explicit On
Imports NBioBSPCOMLib
Module NSDK

    ' General SDK Object to be used globally.
    Dim objNBioBSP As NBioBSPCOMLib.NBioBSP

    ''' <summary>
    ''' Sub-interfaces of objNBioBSP, filled only by NSDK_Ini.
    ''' </summary>
    Dim objNSearch As NBioBSPCOMLib.INSearch
    Dim objDevice As NBioBSPCOMLib.IDevice
    Dim objExtraction As NBioBSPCOMLib.IExtraction
    Dim objMatching As NBioBSPCOMLib.IMatching
    Dim objFPData As NBioBSPCOMLib.IFPData

    Function NSDK_Ini() As String

        '****************** initialize NBioBSP Object ******************'

        'Get NBioBSP Object
        objNBioBSP = New NBioBSPCOMLib.NBioBSP

        'Get NSearch Object
        objNSearch = objNBioBSP.NSearch

        'Get NDevice Object
        objDevice = objNBioBSP.Device

        'Get NExtraction Object
        objExtraction = objNBioBSP.Extraction

        'Get NMatching Object
        objMatching = objNBioBSP.Matching

        'Get FPData Object
        objFPData = objNBioBSP.FPData

        ' Devices are enumerated once here; each capture routine below opens and closes the device
        ' itself.
        objDevice.Enumerate()

    End Function

    ''' <summary>
    ''' After this, every other function fails on a Nothing reference until NSDK_Ini runs again.
    ''' </summary>
    Sub NSDK_Fin()

        objDevice = Nothing
        objExtraction = Nothing
        objMatching = Nothing
        objFPData = Nothing
        objNSearch = Nothing
        objNBioBSP = Nothing

    End Sub

    ''' <summary>
    ''' Returns 0 on success and 1 on a search error. On error it writes to Form1's status label and
    ''' turns phuellas red instead of showing a dialog.
    ''' </summary>
    Function NSDK_LoadDB(ByVal szFileName As String) As Byte

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_LoadDB = 0

        'load from file FIR's that will be compared
        objNSearch.LoadDBFromFile(szFileName)

        If objNSearch.ErrorCode <> 0 Then
            NSDK_LoadDB = 1
            Form1.ToolStripStatusLabel1.Text = "Error Cargando Huellas: " & szFileName
            Form1.phuellas.BackColor = Color.Red
        End If

    End Function
    ''' <summary>
    ''' Returns 0 on success and 1 on error, after showing the component's description and code in a
    ''' dialog.
    ''' </summary>
    Function NSDK_SaveDB(ByVal szFileName As String) As Byte

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_SaveDB = 0

        objNSearch.SaveDBToFile(szFileName)

        If objNSearch.ErrorCode <> 0 Then
            MsgBox(objNSearch.ErrorDescription & " [" & objNSearch.ErrorCode & "]", , "Error")
            NSDK_SaveDB = 1
        End If

    End Function

    ''' <summary>
    ''' Returns 0 when added, 1 when the search component reports an error, and 2 when the template
    ''' already matches a stored user.
    ''' </summary>
    Function NSDK_AddFIR(ByVal sUserFIR As String, ByVal iUserID As Integer) As Byte

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_AddFIR = 0


        'Se Controla si esta Duplicada la Huella

        Dim sTestID As String

        ' The Integer 5 is passed to a String parameter and converted back with CInt inside.
        ' Identification of a new template fails, so adding a user also appends the "not
        ' identified" line to Form1.ListBox1.
        sTestID = NSDK_IdentifyUser(sUserFIR, 5)

        ' "" means no match. An empty sUserFIR also yields "", so it reaches AddFIR and only that
        ' call's ErrorCode is checked.
        If sTestID = "" Then

            objNSearch.AddFIR(sUserFIR, iUserID)

            If objNSearch.ErrorCode <> 0 Then
                MsgBox(objNSearch.ErrorDescription & " [" & CStr(objNSearch.ErrorCode) & "]")
                NSDK_AddFIR = 1
            End If

        Else
            NSDK_AddFIR = 2
            MsgBox("Error: Huella ya registrada!!")

        End If


    End Function

    ''' <summary>
    ''' Returns 0 or 1 with no message shown.
    ''' </summary>
    Function NSDK_DelUser(ByVal iUserID As Integer) As Byte

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_DelUser = 0

        objNSearch.RemoveUser(iUserID)

        If objNSearch.ErrorCode <> 0 Then NSDK_DelUser = 1

    End Function
    ''' <summary>
    ''' Empties every stored template. Within this module only NSDK_SaveDB writes the database to a
    ''' file.
    ''' </summary>
    Function NSDK_DelAll() As Byte

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_DelAll = 0

        objNSearch.ClearDB()

        If objNSearch.ErrorCode <> 0 Then NSDK_DelAll = 1

    End Function
    ''' <summary>
    ''' Count is returned directly, without checking ErrorCode.
    ''' </summary>
    Function NSDK_GetNumDB() As Integer

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_GetNumDB = objNSearch.GetDataCountFromDB

    End Function

    ''' <summary>
    ''' Reflects whatever the most recent device call left behind, for example the description
    ''' followed by " [0]" when the code is 0.
    ''' </summary>
    Function NSDK_GetStatusHamster() As String

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_GetStatusHamster = objDevice.ErrorDescription & " [" & objDevice.ErrorCode & "]"

    End Function
    ''' <summary>
    ''' Returns the matched user ID as text. Returns "" when the template is empty or the search
    ''' reports an error. sSecurity arrives as a String and is converted with CInt.
    ''' </summary>
    Function NSDK_IdentifyUser(ByVal sUserFIR As String, ByVal sSecurity As String) As String

        ' variables ---------------------------------------------------------------------------------

        ' program -----------------------------------------------------------------------------------

        NSDK_IdentifyUser = ""

        If sUserFIR <> "" Then

            objNSearch.IdentifyUser(sUserFIR, CInt(sSecurity))


            ' A nonzero code is logged with a timestamp and the function returns "", so a search
            ' failure looks the same as no match to callers.
            If objNSearch.ErrorCode <> 0 Then
                Form1.ListBox1.Items.Add("Huella nueva o no Identificada en la base de datos. Si esta realizando un alta prosiga " & Now.ToString)

            Else

                ' The matched ID becomes text, for example 42 becomes "42".
                NSDK_IdentifyUser = CStr(objNSearch.UserID)

            End If

        End If

    End Function

    ''' <summary>
    ''' Turns a hex-string fingerprint into a text FIR. Returns 0 with sUserFIR set, 1 when the
    ''' length is not 800 or 808 characters, and 2 when Import fails. On 1 or 2, sUserFIR is left as
    ''' passed.
    ''' </summary>
    Function NSDK_BioMaxFP2NSearchFP(ByVal sUserFP As String, ByRef sUserFIR As String) As Byte

        ' variables ---------------------------------------------------------------------------------

        Dim iLenFP As Integer
        Dim param_x As Long

        ' program -----------------------------------------------------------------------------------

        NSDK_BioMaxFP2NSearchFP = 0

        ' 800 characters give 400 bytes and 808 give 404. Each length selects a different value
        ' passed to Import.
        iLenFP = Len(sUserFP)
        If iLenFP = 800 Then
            param_x = 5
        ElseIf iLenFP = 808 Then
            param_x = 7
        Else
            NSDK_BioMaxFP2NSearchFP = 1
        End If

        If NSDK_BioMaxFP2NSearchFP = 0 Then
            Dim intVal As Integer
            Dim c() As Byte
            'Parse data
            ReDim c((Len(sUserFP) / 2) - 1)
            For intVal = 0 To ((Len(sUserFP) / 2) - 1)
                ' Mid is 1-based, hence the *2+1. Each character pair becomes one byte, for
                ' example "1F" gives Val("&H1F") = 31.
                c(intVal) = Val("&H" + Mid(sUserFP, intVal * 2 + 1, 2))
            Next
            ' The byte array is passed to the COM call as an Object.
            Dim D As Object = c
            Dim DLen As Long = c.Length
            Dim Go_Back As Boolean
            Go_Back = True
            Dim param_3 As Long
            param_3 = 0
            ' CInt(True) is -1 in Visual Basic, so the first argument is -1.
            objFPData.Import(CInt(Go_Back), param_3, 2, CInt(param_x), CInt(DLen), D, Type.Missing)

            If objFPData.ErrorCode <> 0 Then
                MsgBox("Import Function Failed ! - " & objFPData.ErrorDescription & " [" & objFPData.ErrorCode & "]")
                NSDK_BioMaxFP2NSearchFP = 2
            Else
                sUserFIR = objFPData.TextEncodeFIR
            End If

        End If
    End Function
    ''' <summary>
    ''' Enrolls from the device and returns the text FIR, or "" after showing the error. The device
    ''' is closed before ErrorCode is read, so a reported failure still leaves it closed.
    ''' </summary>
    Function NSDK_GetUserFIR() As String

        ' program -----------------------------------------------------------------------------------

        NSDK_GetUserFIR = ""

        objDevice.Open(CLng(255))
        objExtraction.Enroll(DBNull.Value, Type.Missing)
        objDevice.Close(CLng(255))

        If objExtraction.ErrorCode <> 0 Then
            MsgBox(objExtraction.ErrorDescription & " [" & objExtraction.ErrorCode & "]")
        Else
            NSDK_GetUserFIR = objExtraction.TextEncodeFIR
        End If

    End Function

    ''' <summary>
    ''' Same flow as NSDK_GetUserFIR, but calls Capture(1) instead of Enroll.
    ''' </summary>
    Function NSDK_GetHuella() As String
        NSDK_GetHuella = ""

        objDevice.Open(CLng(255))

        objExtraction.Capture(1)

        objDevice.Close(CLng(255))

        If objExtraction.ErrorCode <> 0 Then
            MsgBox(objExtraction.ErrorDescription & " [" & objExtraction.ErrorCode & "]")
        Else

            NSDK_GetHuella = objExtraction.TextEncodeFIR
        End If
    End Function
    ''' <summary>
    ''' Enrolls a template, exports it through objFPData, and returns the first two FPData values of
    ''' the first finger through the ByRef arguments. Returns 1 only when enrollment fails. It
    ''' returns 0 with both arguments unchanged when the export holds no finger.
    ''' </summary>
    Function NSDK_GetHuellaHV(ByRef vMinutiae1 As Integer, ByRef vMinutiae2 As Integer) As Byte
        ' variables --------------------------------------------

        Dim my_FIR_Enroll As String
        Dim vFINGER_1 As String

        ' program -----------------------------------------------------------------------------------

        NSDK_GetHuellaHV = 0

        objDevice.Open(CLng(255))

        objExtraction.Enroll(DBNull.Value, Type.Missing)
        objDevice.Close(CLng(255))

        If objExtraction.ErrorCode = 0 Then

            my_FIR_Enroll = objExtraction.TextEncodeFIR
            objFPData.Export(my_FIR_Enroll, 7)

            If (objFPData.TotalFingerCount > 0) Then

                ' The finger ID is held as a String, then converted with CInt to index FPData.
                vFINGER_1 = objFPData.FingerID(0)
                vMinutiae1 = CInt(objFPData.FPData(CInt(vFINGER_1), 0))
                vMinutiae2 = CInt(objFPData.FPData(CInt(vFINGER_1), 1))

            End If


        Else
            NSDK_GetHuellaHV = 1
        End If
    End Function

End Module
