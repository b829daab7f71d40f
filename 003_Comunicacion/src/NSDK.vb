' Wraps the NBioBSP fingerprint SDK for the rest of the program. One NBioAPI instance drives the
' reader through open, enroll or capture, and close. An NSearch object built on that instance
' holds an in-memory user database that can be loaded, saved, cleared, searched and extended. An
' Export object converts between hex-encoded templates and SDK handles. Templates come from the
' reader or from hex strings as HFIR handles, then go into NSearch through AddFIR or IdentifyData.
' Most methods show a message box on an SDK error and return a nonzero byte instead of throwing,
' so callers must check the returned value.
Imports NITGEN.SDK.NBioBSP
Imports System.String
Public Class NSDK
    '******************************************************************************************************************************
    '*********************************************NBioBSP**************************************************************************
    '******************************************************************************************************************************
    ''' <summary>
    ''' Carga la libreria BioBSP
    ''' </summary>
    ''' <remarks></remarks>
    Dim m_BioAPI As New NITGEN.SDK.NBioBSP.NBioAPI
    ''' <summary>
    ''' The three helpers below take m_BioAPI in their constructors; field initializers run in
    ''' declaration order, so m_BioAPI must stay declared above them.
    ''' </summary>
    Dim objNSearch As New NITGEN.SDK.NBioBSP.NBioAPI.NSearch(m_BioAPI)
    Dim m_indexSearch As New NITGEN.SDK.NBioBSP.NBioAPI.IndexSearch(m_BioAPI)
    Dim m_Export As New NITGEN.SDK.NBioBSP.NBioAPI.Export(m_BioAPI)

    ''' <summary>
    ''' Verifica si hay sdk instalados
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NSDK_IsSDKInstalled() As Boolean
        ' File.GetAttributes throws when the file is missing or unreadable, and any exception here
        ' means False. The result is True only when both DLLs exist in that fixed System32 path.
        Try
            'NBioBSP
            IO.File.GetAttributes("C:\Windows\System32\NBioBSP.dll")
            'NSearch
            IO.File.GetAttributes("C:\Windows\System32\NSearch.dll")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function




    '*********************************************NBioBSP**************************************************************************
    Dim NBioAPIERROR_NONE = 0

    Public Function NSDK_LoadDB(ByRef szFileName As String) As Byte
        Dim iRetVal As UInteger
        ' Returns 0 on success and 1 after showing the SDK error text; the same 0/1 convention
        ' holds for SaveDB, DelUser and DelAll.
        NSDK_LoadDB = 0
        iRetVal = objNSearch.LoadDBFromFile(szFileName)
        If iRetVal <> NBioAPIERROR_NONE Then
            MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.OkOnly, "Error")
            NSDK_LoadDB = 1
        End If
    End Function

    Public Function NSDK_SaveDB(ByRef szFileName As String) As Byte
        Dim iRetVal As String
        NSDK_SaveDB = 0
        ' The return code lands in a String, and the comparison below goes through late binding
        ' against the untyped zero field; the explicit CType converts it back for the error
        ' lookup.
        iRetVal = objNSearch.SaveDBToFile(szFileName)
        If iRetVal <> NBioAPIERROR_NONE Then
            MsgBox(NBioAPI.Error.GetErrorDescription(CType(iRetVal, UInteger)), MsgBoxStyle.OkOnly, "Error")
            NSDK_SaveDB = 1
        End If
    End Function

    Public Function NSDK_AddFIR(ByRef sUserFIR As NBioAPI.Type.HFIR, ByRef iUserID As Int16) As Byte
        Dim sUserRES As String = ""
        Dim iUser As UInt32
        NSDK_AddFIR = 0
        ' The ID goes through its decimal text into UInt32; a negative Int16 makes this conversion
        ' throw rather than return a code.
        iUser = Convert.ToUInt32(iUserID.ToString, 10)

        sUserRES = NSDK_IdentifyUser(sUserFIR, 5)
        sUserRES = ""

        If sUserRES = "" Then
            Dim iRetVal As UInteger = 0
            Dim FPInfo As NBioAPI.NSearch.FP_INFO()
            ' FPInfo receives the per-finger details of the added template and is not read
            ' afterwards; a nonzero code gives the result 1.
            iRetVal = objNSearch.AddFIR(sUserFIR, iUser, FPInfo)
            If iRetVal <> NBioAPIERROR_NONE Then
                MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.OkOnly, "Error")
                NSDK_AddFIR = 1
            End If
        Else
            NSDK_AddFIR = 2
            MsgBox("Error: FP not registered!!", MsgBoxStyle.Critical, "AddFIR")
        End If

    End Function

    Public Function NSDK_DelUser(ByRef iUserID As Int16) As Byte
        ' With On Error Resume Next, a runtime error is skipped and execution continues. For
        ' example, a negative ID fails the conversion to UInt32 below, iUser stays 0, and
        ' RemoveUser is then called with 0.
        On Error Resume Next
        Dim iUser As UInt32
        Dim iRetVal As UInt32

        NSDK_DelUser = 0

        iUser = iUserID
        iRetVal = objNSearch.RemoveUser(iUser)
        If iRetVal <> NBioAPIERROR_NONE Then
            MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.Critical, "DelUser")
            NSDK_DelUser = 1
        End If

    End Function

    Public Function NSDK_DelAll() As Byte
        Dim iRetVal As UInt32

        NSDK_DelAll = 0

        iRetVal = objNSearch.ClearDB()
        If iRetVal <> NBioAPIERROR_NONE Then
            MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.Critical, "Del All")
            NSDK_DelAll = 1
        End If

    End Function

    Public Function NSDK_GetNumDB() As Int16
        Dim iRetVal As UInt32
        ' GetDataCount fills iRetVal through its argument. Assigning it to the Int16 result throws
        ' an overflow above 32767 entries.
        objNSearch.GetDataCount(iRetVal)
        NSDK_GetNumDB = iRetVal
    End Function


    Public Function NSDK_IdentifyUser(ByRef sUserFIR As NBioAPI.Type.HFIR, ByRef iSecurity As Object) As String
        Dim iRetVal As UInt32
        Dim id As NBioAPI.NSearch.FP_INFO
        NSDK_IdentifyUser = ""
        ' IdentifyData searches the NSearch database at the given security level and fills id with
        ' the best match. Any nonzero code, including no match, leaves the result as the empty
        ' string, so "" means no user found.
        iRetVal = objNSearch.IdentifyData(sUserFIR, iSecurity, id)
        If iRetVal <> NBioAPIERROR_NONE Then
        Else
            NSDK_IdentifyUser = id.ID.ToString
        End If
    End Function


    Public Function NSDK_FIM2NSearchFP(ByRef sUserFP1 As String, ByRef sUserFP2 As String, ByRef sUserFIR As NBioAPI.Type.HFIR) As [Byte]
        NSDK_FIM2NSearchFP = 0
        Dim sUserFIM1() As [Byte]
        Dim sUserFIM2() As [Byte]

        Dim MINCONV_DATA_TYPE As NBioAPI.Type.MINCONV_DATA_TYPE
        Dim MINCONVERT_SIZE As UInt32
        Dim TextEncodefp1 As New NBioAPI.Type.FIR_TEXTENCODE
        Dim fp1 As Object
        Dim fp2 As Object
        Dim i As Short

        MINCONVERT_SIZE = 0
        MINCONV_DATA_TYPE = 0

        ' When a second template is given, it must match the first in length, or the result is 1
        ' and no conversion happens.
        If sUserFP2 <> "" Then
            If Len(sUserFP1) <> Len(sUserFP2) Then
                NSDK_FIM2NSearchFP = 1
            End If
        End If

        If NSDK_FIM2NSearchFP = 0 Then
            ' The hex length picks the conversion size, which is always half the character count.
            ' For example, 800 hex characters become 400 bytes with data type 5, and 808 become
            ' 404 with type 7; any other length gives result 1.
            Select Case Len(sUserFP1)
                Case 800
                    'House
                    MINCONVERT_SIZE = 400
                    MINCONV_DATA_TYPE = 5
                Case 808
                    'casi nunca lo usamos
                    MINCONVERT_SIZE = 404
                    MINCONV_DATA_TYPE = 7

                Case Else
                    NSDK_FIM2NSearchFP = 1
            End Select
        End If

        If NSDK_FIM2NSearchFP = 0 Then
            ' CInt(800 / 2 - 1) is 399, so the array holds 400 bytes, one per hex pair.
            ReDim sUserFIM1(0 To CInt(Len(sUserFP1) / 2 - 1))
            For i = 0 To CInt(Len(sUserFP1) / 2 - 1)
                ' Val parses "&H" plus two characters as hexadecimal. For example, "1F" becomes 31
                ' and is stored as a Byte.
                sUserFIM1(i) = Val("&H" & Mid(sUserFP1, i * 2 + 1, 2))
            Next
            fp1 = sUserFIM1
            ' The second array is sized from the first string's length, which the check above
            ' forces to be equal. When sUserFP2 is empty, the loop runs from 0 to -1 and does
            ' nothing.
            ReDim sUserFIM2(0 To CInt(Len(sUserFP1) / 2 - 1))
            For i = 0 To CInt(Len(sUserFP2) / 2 - 1)
                sUserFIM2(i) = Val("&H" & Mid(sUserFP2, i * 2 + 1, 2))
            Next
            fp2 = sUserFIM2
            Dim iRetVal As UInteger
            Dim Base64 As String
            Dim textConvert As Object

            Dim bRet As Boolean

            bRet = True
            If bRet = True Then
                ' With both templates present, only the second byte array is passed to the export
                ' call. Either way, the resulting handle is written into the caller's sUserFIR.
                If sUserFP2 <> "" Then 'Si el BMP2 se encuentra lleno entonces sera un 2 finguers
                    iRetVal = m_Export.FDxToNBioBSPEx(fp2, MINCONVERT_SIZE, MINCONV_DATA_TYPE, NBioAPI.Type.FIR_PURPOSE.IDENTIFY, sUserFIR)
                Else
                    iRetVal = m_Export.FDxToNBioBSPEx(fp1, MINCONVERT_SIZE, MINCONV_DATA_TYPE, NBioAPI.Type.FIR_PURPOSE.IDENTIFY, sUserFIR)

                    m_BioAPI.GetTextFIRFromHandle(sUserFIR, TextEncodefp1, True) 'Convierte la finguer en base64
                End If


                'Levanta errores
                If iRetVal.ToString <> NBioAPIERROR_NONE Then
                    ' On a failed import, the error text and the numeric code are both shown, and
                    ' the result becomes 2, which callers can tell apart from the format failure
                    ' 1.
                    MsgBox("Import Function Failed ! - " & NBioAPI.Error.GetErrorDescription(iRetVal) & " [" & iRetVal.ToString & "]", MsgBoxStyle.Critical, "BioMaxFP2NSearchFP")
                    NSDK_FIM2NSearchFP = 2
                Else
                End If
            Else
                NSDK_FIM2NSearchFP = 1
            End If
        End If
    End Function

    Public Function NSDK_GetUserFIR() As NBioAPI.Type.HFIR
        'esta funcion se usara para xtraer la huella de lecto
        Dim sUserFIR As NBioAPI.Type.HFIR = Nothing

        ' The device is opened before enrolling and closed on both branches below. A failed enroll
        ' returns Nothing, with no message.
        m_BioAPI.OpenDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        Dim newFIR As New NBioAPI.Type.HFIR
        Dim iRetVal As UInt32
        iRetVal = m_BioAPI.Enroll(newFIR, Nothing)

        If iRetVal <> NBioAPIERROR_NONE Then
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
        Else
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
            sUserFIR = newFIR
        End If

        Return sUserFIR
    End Function

    ''' <summary>
    ''' Unlike NSDK_GetUserFIR, this method takes a single capture instead of a full enrollment and
    ''' shows the error text on failure; it still returns Nothing in that case.
    ''' </summary>
    Public Function NSDK_GetHuella() As NBioAPI.Type.HFIR
        'esta funcion se usara para xtraer la huella de lecto
        Dim sUserFIR As NBioAPI.Type.HFIR = Nothing
        Dim uFIR As NBioAPI.Type.HFIR = Nothing

        m_BioAPI.OpenDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        Dim tFIR As New NBioAPI.Type.FIR_TEXTENCODE

        Dim iRetVal As UInt32
        iRetVal = m_BioAPI.Capture(uFIR)

        If iRetVal <> NBioAPIERROR_NONE Then
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
            MessageBox.Show(NBioAPI.Error.GetErrorDescription(iRetVal) & " [" & iRetVal.ToString & "]", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            sUserFIR = uFIR
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
        End If

        Return sUserFIR


    End Function

    ''' <summary>
    ''' Enrolls from the reader and returns three things through ByRef: the handle in oHFIR, its
    ''' text encoding in sHFIR, and a dash-joined list of quality scores in sQuality.
    ''' </summary>
    Public Sub NSDK_GetHamsterTemplate(ByRef oHFIR As NBioAPI.Type.HFIR, ByRef sHFIR As String, ByRef sQuality As String)
        'esta funcion se usara para xtraer la huella de lecto
        Dim iRetVal As UInt32
        Dim sQualityString As String = ""
        Dim qInfo As New NBioAPI.Type.QUALITY_INFO_0
        Dim mQuality As Integer
        Dim sQualityValue As String = ""
        Dim bFIR As New NBioAPI.Type.INPUT_FIR
        Dim bRealFIR As NBioAPI.Type.INPUT_FIR = New NBioAPI.Type.INPUT_FIR()
        Dim hRealFIR As New NBioAPI.Type.HFIR()
        Dim e_device_type As Short = NBioAPI.Type.DEVICE_ID.AUTO
        Dim oHFIR0 As New NBioAPI.Type.HFIR
        Dim temp_handle As New NBioAPI.Type.HFIR
        Dim CAPTURED_FIR As NBioAPI.Type.HFIR = Nothing
        Dim payload As NBioAPI.Type.FIR_PAYLOAD = Nothing
        Dim WindowOption As NBioAPI.Type.WINDOW_OPTION = Nothing

        Dim textFIR As NBioAPI.Type.FIR_TEXTENCODE
        ' sQuality is cleared first, so an early return after a failed enroll leaves it empty
        ' while sHFIR and oHFIR keep what the caller passed.
        sQuality = ""

        m_BioAPI.OpenDevice(e_device_type)

        ' temp_handle receives the audit data of the enrollment, and GetQualityInfo uses it below
        ' together with the processed template oHFIR0.
        iRetVal = m_BioAPI.Enroll(CAPTURED_FIR, oHFIR0, payload, -1, temp_handle, WindowOption)

        If iRetVal = NBioAPIERROR_NONE Then
            'Technology Hamster
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
        Else
            MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.Critical, "Error")
            Return
        End If

        textFIR = Nothing
        ' The third argument requests the extended text form. sHFIR gets that text, and oHFIR gets
        ' the handle itself.
        m_BioAPI.GetTextFIRFromHandle(oHFIR0, textFIR, True)
        sHFIR = textFIR.TextFIR.ToString
        oHFIR = oHFIR0
        'Capturar calidad de la finguer de GetTemplate

        bRealFIR.Form = NBioAPI.Type.INPUT_FIR_FORM.HANDLE
        bRealFIR.InputFIR.FIRinBSP = oHFIR0

        bFIR.Form = NBioAPI.Type.INPUT_FIR_FORM.HANDLE
        bFIR.InputFIR.FIRinBSP = temp_handle
        ' Both inputs are wrapped as handles. qInfo.Quality is then read as an 11 by 2 table in
        ' the loops below.
        iRetVal = m_BioAPI.GetQualityInfo(bRealFIR, bFIR, qInfo) 'Obtener la calidad de la huella


        If iRetVal = NBioAPIERROR_NONE Then
            Dim i As Integer
            Dim j As Integer


            For i = 0 To 10
                For j = 0 To 1
                    ' Zero entries are skipped. Each other entry is turned into text and matched
                    ' against the quality names, which map to 0 (none) through 5 (excellent). If
                    ' no name matches, mQuality keeps its previous value.
                    If qInfo.Quality(i, j) <> 0 Then

                        sQualityString = qInfo.Quality(i, j).ToString

                        Select Case sQualityString
                            Case "QUALITY_NONE" : mQuality = 0
                            Case "QUALITY_BAD" : mQuality = 1
                            Case "QUALITY_POOR" : mQuality = 2
                            Case "QUALITY_NORMAL" : mQuality = 3
                            Case "QUALITY_GOOD" : mQuality = 4
                            Case "QUALITY_EXCELLENT" : mQuality = 5
                        End Select

                        ' Scores are appended with a trailing dash. For example, excellent then
                        ' good yields "5-4-".
                        sQualityValue = sQualityValue & mQuality & "-"

                    End If

                Next
            Next
        End If

        ' The last character is dropped only when at least one score was added, so "5-4-" becomes
        ' "5-4" and an empty string stays empty.
        If Len(sQualityValue) > 1 Then
            sQualityValue = Mid(sQualityValue, 1, Len(sQualityValue) - 1)
        End If

        sQuality = sQualityValue
    End Sub

    Public Function NSDK_AddBio(ByRef iUserID As Int16, ByRef sHuellaBio1 As String, ByRef sHuellaBio2 As String) As Byte
        ' The result starts at 1 and stays 1 when the hex conversion fails. Once conversion
        ' succeeds it is set to 0, and it stays 0 if the user is already identified or if AddFIR
        ' returns an error.
        NSDK_AddBio = 1
        Dim FIRBIOMAX As NBioAPI.Type.HFIR = Nothing
        Dim TempFIRBIOMAX As NBioAPI.Type.HFIR = Nothing

        If NSDK_FIM2NSearchFP(sHuellaBio1, sHuellaBio2, FIRBIOMAX) = 0 Then
            NSDK_AddBio = 0
            Dim sUserFIR As NBioAPI.Type.HFIR
            Dim sUserRES As String
            Dim iUser As UInt32

            iUser = Convert.ToUInt32(iUserID.ToString, 10)

            ' Identification at security level 5 runs before adding; any existing match blocks the
            ' add and shows the already-registered message.
            sUserRES = NSDK_IdentifyUser(FIRBIOMAX, 5)
            If sUserRES = "" Then

                Dim iRetVal As UInteger = 0
                Dim FPInfo As NBioAPI.NSearch.FP_INFO()

                iRetVal = objNSearch.AddFIR(FIRBIOMAX, iUser, FPInfo)


                If iRetVal <> NBioAPIERROR_NONE Then
                    MsgBox(NBioAPI.Error.GetErrorDescription(iRetVal), MsgBoxStyle.OkOnly, "Error")
                Else
                    NSDK_AddBio = 1
                End If
            Else
                MsgBox("Error: FP already registered!!", MsgBoxStyle.Critical, "AddFIR")
            End If
        End If

    End Function

    Public Function NSDK_GetHuellaHV(ByRef vMinutiae1 As Object, ByRef vMinutiae2 As Object) As Byte
        NSDK_GetHuellaHV = 0
        Dim sUserRES As String = ""
        Dim sUserFIR As NBioAPI.Type.HFIR = Nothing
        Dim SourceFIR As NBioAPI.Type.FIR_TEXTENCODE = Nothing
        Dim ResultFiger As String = ""

        Dim des As New NBioAPI.Export.EXPORT_DATA


        NSDK_GetHuellaHV = 0

        Dim sourceFP As NBioAPI.Type.HFIR = Nothing


        'NBioBSP
        m_BioAPI.OpenDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        Dim newFIR As New NBioAPI.Type.HFIR
        Dim iRetVal As UInt32
        ' Passing Nothing as the second argument enrolls with no stored payload. The device is
        ' closed right after, whatever the result.
        iRetVal = m_BioAPI.Enroll(newFIR, Nothing)

        If iRetVal <> NBioAPIERROR_NONE Then
            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)

            MessageBox.Show(NBioAPI.Error.GetErrorDescription(iRetVal) & " [" & iRetVal.ToString & "]", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf iRetVal = NBioAPIERROR_NONE Then


            m_BioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)


            ' The enrolled handle is exported in FIM01_HV minutiae form. Only the first finger's
            ' first two templates are copied out, and only when at least one finger came back.
            iRetVal = m_Export.NBioBSPToFDx(newFIR, des, NBioAPI.Type.MINCONV_DATA_TYPE.MINCONV_TYPE_FIM01_HV)
            If des.FingerNum > 0 Then
                ResultFiger = des.FingerData(0).FingerID
                vMinutiae1 = des.FingerData(0).Template(0).Data 'Guardar la primera lectura del lector
                vMinutiae2 = des.FingerData(0).Template(1).Data 'Guardar la segunda lectura del lector
            End If

        Else
            NSDK_GetHuellaHV = 1
        End If


    End Function

    Public Function NSDK_GetStatusHamster(ByRef sInfo As String) As UInt32
        NSDK_GetStatusHamster = 0

        Dim Version As New NBioAPI.Type.VERSION
        Dim iRetValAPIV As UInt32

        'Verificar Estatus del lecto
        iRetValAPIV = m_BioAPI.GetVersion(Version)
        If iRetValAPIV <> NBioAPIERROR_NONE Then
            MessageBox.Show(NBioAPI.Error.GetErrorDescription(iRetValAPIV) & " [" & iRetValAPIV.ToString & "]", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sInfo = NBioAPI.Error.GetErrorDescription(iRetValAPIV) & iRetValAPIV.ToString

        Else
            sInfo = "-----"
        End If
        Return iRetValAPIV
    End Function

    Public Function NSDK_InstantMaching(ByVal Huella1 As String, ByVal Huella2 As String) As Boolean
    End Function

    Private Function CompararHuellas(ByVal Huella1 As NBioAPI.Type.HFIR, ByVal Huella2 As NBioAPI.Type.HFIR) As Boolean
        Dim iRetVal As UInt32
        Dim Result As Boolean
        Dim Payload As New NBioAPI.Type.FIR_PAYLOAD
        ' VerifyMatch compares the two handles, sets Result, and can fill Payload with data stored
        ' in the template.
        iRetVal = m_BioAPI.VerifyMatch(Huella1, Huella2, Result, Payload)
        ' Any nonzero code shows the code and returns False before Result is read. On success, a
        ' match returns True after a message that includes the payload text when there is one.
        If iRetVal.ToString <> 0 Then
            'message
            MsgBox("Verify Function Failed! - " & iRetVal.ToString, MsgBoxStyle.OkOnly, Nothing)
            Return False
        Else
            'message
            If Result = True Then
                If Payload.Data <> Nothing Then
                    MessageBox.Show("Verify Success! [" & Payload.Data & "]", "BSP Test", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("Verify Success!", "BSP Test", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return True
            Else
                MessageBox.Show("Verify Failed!", "BSP Test", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

    End Function


End Class
