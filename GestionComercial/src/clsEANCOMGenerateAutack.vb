Friend Class clsEANCOMGenerateAutack
    'Esta clase no utiliza ningún componente de EDI para gestionar la información. Ya que no está implementado el estandar para este servicio.
    '------------
    '<USO>
    '<Segmentos de EAN-COM D.93A utilizados>
    'Los segmentos de EAN-COM que utiliza esta clase son: UNB UNH USB USX USY UNT UNZ
    '------------
    '<USO>
    '<Codigo del solicitante>
    'Debe proporcionar el código GLN que identifica al solicitante
    '<Codigo del Operador logío>
    'Debe proporcionar el código GLN que identifica al Operador logístico

    Private oSegmentos As New clsEANCOMSegmentos
    ''' <summary>
    ''' Opens file number 1 for output and writes the header segments. DetailAutack and CloseAutack
    ''' write to that same number, so calls must run in that order and only one acknowledgement can
    ''' be open at a time.
    ''' </summary>
    Public Function CreateAutack(ByRef NumeroUNB As String, ByRef GLNEmisor As String, ByRef GLNReceptor As String) As String
        Dim sFichero As String
        sFichero = My.Application.Info.DirectoryPath & "\Documentos\Generados\" & "DOCUMENTOAUTACK" & GeneraFechaHoraYValorAleatorio() & ".edi"
        FileOpen(1, sFichero, OpenMode.Output)
        oSegmentos = New clsEANCOMSegmentos
        ' UNB takes a two-digit year and an HHmm time; USB below takes a four-digit year and
        ' seconds.
        oSegmentos.SegmentUNB("UNOA", "2", GLNEmisor, "14", "", GLNReceptor, "14", "", Format(Today, "yyMMdd"), Format(TimeOfDay, "HHmm"), NumeroUNB, "", "", "", "", "", "", "")
        oSegmentos.SegmentUNH("1", "AUTACK", "1", "1", "UN", "EAN001", "", "", "")
        oSegmentos.SegmentUSB("1", "5", Format(Today, "yyyyMMdd"), Format(TimeOfDay, "HHmmss"), "", GLNEmisor, "14", "", GLNReceptor, "14", "")
        Return sFichero
    End Function


    Public Sub DetailAutack(ByRef Error_Renamed As String, ByRef NumeroUNB As String, ByRef NumeroUNH As String, ByRef NumeroUSH As String, ByRef ErrorCodificado As String)
        oSegmentos.SegmentUSX(NumeroUNB, "", "", "", "", "", "", "", "", "", "", "", NumeroUNH, "", "", "", "", "", "", "", "", "", "")
        oSegmentos.SegmentUSY(NumeroUSH, "", "", "", "", ErrorCodificado)
    End Sub

    Public Sub CloseAutack(ByRef NumeroUNB As String)
        oSegmentos.SegmentUNT("1")
        oSegmentos.SegmentUNZ("1", NumeroUNB)
        ' Releases the file number opened in CreateAutack.
        FileClose(1)
    End Sub

End Class
