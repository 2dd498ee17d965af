Imports GestionComercial.ModuloComun
Imports TextBoxConFormatoVB
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.forms
Imports System.Net.Mail 'Para envio de correos


Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Renumbers the running indices of one order line. OK units from IDUnidadInicio onward get
    ''' consecutive IndiceOK values that continue from the last OK unit below that ID. Not-OK units
    ''' are then renumbered from 1 in ID order.
    ''' </summary>
    Public Shared Sub RecalcularIndicesEstadoUnidades(NOrden As String, IDLinea As Integer, IDUnidadInicio As Integer)
        Dim dtUnidades As New DataTable
        Dim NOrdenSQL As String = Replace(NOrden, "'", "''")
        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE  OK=1 AND NOrden='" & NOrdenSQL & "' and IDLineaArticulo='" & IDLinea & "' AND ID<'" & IDUnidadInicio & "' ORDER BY ID", dtUnidades)
        Dim Indice As Integer
        Dim IndiceNOOK As Integer
        ' The rows are in ID order, so the last one is the OK unit just before the start, and its
        ' IndiceOK is the base. With no earlier OK unit the base stays 0 and numbering restarts at
        ' 1. Example: if the last earlier IndiceOK is 7, OK units 20, 22 and 25 from the start
        ' become 8, 9 and 10.
        If dtUnidades.Rows.Count > 0 Then Indice = ExtraeCampo(dtUnidades.Rows(dtUnidades.Rows.Count - 1)("IndiceOK"))

        ' Only OK units from the start ID onward are renumbered. Earlier units keep their stored
        ' IndiceOK.
        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE  OK=1 AND NOrden='" & NOrdenSQL & "' and IDLineaArticulo='" & IDLinea & "' AND ID>='" & IDUnidadInicio & "' ORDER BY ID", dtUnidades)

        For Each row As DataRow In dtUnidades.Rows
            Indice = Indice + 1
            EjecutaSQL("UPDATE UnidadesProduccion SET IndiceOK='" & Indice & "' WHERE  NOrden='" & NOrdenSQL & "' and IDLineaArticulo='" & IDLinea & "' AND ID='" & row("ID") & "'")
        Next

        ' This pass ignores IDUnidadInicio, so each call renumbers the line's whole not-OK series
        ' from 1.
        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE  OK=0 AND NOrden='" & NOrdenSQL & "' and IDLineaArticulo='" & IDLinea & "' ORDER BY ID", dtUnidades)


        For Each row As DataRow In dtUnidades.Rows
            IndiceNOOK = IndiceNOOK + 1
            EjecutaSQL("UPDATE UnidadesProduccion SET IndiceNOOK='" & IndiceNOOK & "' WHERE  NOrden='" & NOrdenSQL & "' and IDLineaArticulo='" & IDLinea & "' AND ID='" & row("ID") & "'")
        Next

    End Sub

    ''' <summary>
    ''' Creates or updates a batch of production units for one process step. It assigns them to
    ''' packaging containers, can close them out to stock, and writes one detail row per processed
    ''' unit. Units come from dtUnidades when it is given, otherwise from the ID range
    ''' IDUnidadInicio to IDUnidadInicio + Unidades - 1.
    ''' </summary>
    Public Shared Sub CrearDetalleUnidades(NOrden As String, IDLinea As Integer, NProceso As Integer, Creacion As Boolean, Saldo As Boolean, NivelSaldo As Integer, IDTerminal As Integer, Envasado1 As Boolean,
                                           Envasado2 As Boolean, Envasado3 As Boolean, Envase1 As Integer, Envase2 As Integer, Envase3 As Integer,
                                           EnvasadoAutomatico1 As Boolean, EnvasadoAutomatico2 As Boolean, EnvasadoAutomatico3 As Boolean, CantidadAutomaticaEnvase1 As Integer, CantidadAutomaticaEnvase2 As Integer, CantidadAutomaticaEnvase3 As Integer,
                                           Finalizar As Boolean,
                                           EtiquetadoraEnvasado1 As String, EtiquetadoraEnvasado2 As String, EtiquetadoraEnvasado3 As String,
                                           Optional NOperario As String = Nothing, Optional NAlmacen As String = Nothing, Optional NPasillo As Integer = 0, Optional Hilera As Integer = 0, Optional Altura As Integer = 0,
                                           Optional dtUnidades As DataTable = Nothing, Optional IDUnidadInicio As Integer = 0, Optional Unidades As Integer = 0, Optional NMaquina As Integer = 0,
                                           Optional Conex As SqlConnection = Nothing, Optional NMotivoSaldo As Integer = 0)

        If IsNothing(Conex) Then Conex = ModuloComun.Conexion

        Dim dtDatos As New DataTable
        ' The server time is read once, so every row written by this call carries the same Fecha.
        Dim Fecha = ObtenerFechaServidor(Conex)
        Dim NOrdenSQL As String = Replace(NOrden, "'", "''")

        ' The team is resolved once and stamped on every detail row. ObtenerEquipo may insert a
        ' new team into Equipos when no matching one exists.
        Dim NEquipo As Integer = ObtenerEquipo(NOrden, IDLinea, NProceso, Conex)

        ' Without an explicit operator, the first operator of the process is used. If the process
        ' has none, NOperario stays Nothing.
        If IsNothing(NOperario) Then
            dtDatos = ObtenerOperariosProceso(NOrden, IDLinea, NProceso, Conex)
            If dtDatos.Rows.Count > 0 Then NOperario = dtDatos.Rows(0)("NOperario")
        End If

        Dim CantidadEnvase1 As String
        Dim CantidadEnvase2 As String
        Dim CantidadEnvase3 As String


        Dim Cambios As String
        Dim IndiceOK As Integer
        Dim IndiceNOOK As Integer
        Dim I As Integer

        ' Creacion inserts the unit rows first. The loops further down then update rows by ID with
        ' level, packaging and closing data.
        If Creacion Then

            If Saldo = False Then
                IndiceOK = ObtenerCodigoUnidadProduccionOK(NOrden, IDLinea, Conex)
            Else
                IndiceNOOK = ObtenerCodigoUnidadProduccionNoOk(NOrden, IDLinea, Conex)
            End If

            ' Each holds either a quoted number or the bare word NULL, so the INSERT writes a real
            ' SQL NULL into the index that does not apply.
            Dim IndiceOKreal As String
            Dim IndiceNOOKreal As String

            ' Example: IDUnidadInicio 10, Unidades 3, Saldo False and a starting IndiceOK of 5
            ' insert IDs 10, 11 and 12 with IndiceOK 5, 6 and 7 and IndiceNOOK NULL. Unidades 0
            ' inserts nothing.
            For I = IDUnidadInicio To IDUnidadInicio + Unidades - 1

                If Saldo Then
                    IndiceOKreal = "NULL"
                    IndiceNOOKreal = "'" & IndiceNOOK & "'"
                Else
                    IndiceNOOKreal = "NULL"
                    IndiceOKreal = "'" & IndiceOK & "'"
                End If

                EjecutaSQL("INSERT INTO UnidadesProduccion (NOrden,IDLineaArticulo,ID,OK,NivelSaldo,IndiceOK,IndiceNOOK,FechaInicio,NMotivoSaldo) VALUES ('" & NOrdenSQL & "','" & IDLinea & "','" & I & "','" & IIf(Saldo, 0, 1) & "','" & NivelSaldo & "'," & IndiceOKreal & "," & IndiceNOOKreal & ",'" & Fecha & "','" & NMotivoSaldo & "')", Conex)

                If Saldo Then IndiceNOOK = IndiceNOOK + 1 Else IndiceOK = IndiceOK + 1


            Next

        End If

        Dim NEnvases1 As Integer
        Dim NEnvases2 As Integer
        Dim NEnvases3 As Integer


        ' The three packaging levels repeat the same set-up. Manual packaging fixes
        ' CantidadEnvaseN here, while automatic packaging sets it per unit in the loops below,
        ' starting from the count held in NEnvasesN.
        If Envasado1 Then


            ' Container number 0 means none is open yet, so container 1 is opened before any unit
            ' is assigned.
            If Envase1 = 0 Then
                Envase1 = 1
                CrearNuevoEnvase(NOrden, IDLinea, 1, Conex)
            End If

            If EnvasadoAutomatico1 Then

                ' An automatic size of 0 turns automatic packaging off for this call and puts
                ' every unit in the current container. Clearing the flag also keeps the Mod in the
                ' per-unit loops from dividing by zero.
                If CantidadAutomaticaEnvase1 = 0 Then
                    EnvasadoAutomatico1 = False
                    If Envase1 > 0 Then
                        CantidadEnvase1 = "'" & Envase1 & "'"
                    Else
                        CantidadEnvase1 = "NULL"
                    End If
                End If

                ' The running count is seeded from ObtenerCantidadUnidadesEnvase for the current
                ' container, so a container partly filled by earlier calls closes at the right
                ' size.
                NEnvases1 = ObtenerCantidadUnidadesEnvase(NOrden, IDLinea, 1, Envase1, , Conex)

            Else

                ' In manual packaging, level 0 units get no container and any other level goes
                ' into the current one.
                If NivelSaldo <> 0 Then
                    If Envase1 > 0 Then
                        CantidadEnvase1 = "'" & Envase1 & "'"
                    Else
                        CantidadEnvase1 = "NULL"
                    End If
                Else
                    CantidadEnvase1 = "NULL"
                End If

            End If

        Else
            ' A disabled level is never added to the SET list of the unit UPDATE, so this NULL is
            ' not written.
            CantidadEnvase1 = "NULL"

        End If

        If Envasado2 Then


            If Envase2 = 0 Then
                Envase2 = 1
                CrearNuevoEnvase(NOrden, IDLinea, 2, Conex)
            End If

            If EnvasadoAutomatico2 Then

                If CantidadAutomaticaEnvase2 = 0 Then

                    EnvasadoAutomatico2 = False
                    If Envase2 > 0 Then
                        CantidadEnvase2 = "'" & Envase2 & "'"
                    Else
                        CantidadEnvase2 = "NULL"
                    End If

                End If

                NEnvases2 = ObtenerCantidadUnidadesEnvase(NOrden, IDLinea, 2, Envase2, , Conex)

            Else

                If NivelSaldo <> 0 Then
                    If Envase2 > 0 Then
                        CantidadEnvase2 = "'" & Envase2 & "'"
                    Else
                        CantidadEnvase2 = "NULL"
                    End If
                Else
                    CantidadEnvase2 = "NULL"
                End If

            End If

        Else
            CantidadEnvase2 = "NULL"

        End If

        If Envasado3 Then

            If Envase3 = 0 Then
                Envase3 = 1
                CrearNuevoEnvase(NOrden, IDLinea, 3, Conex)
            End If

            If EnvasadoAutomatico3 Then

                If CantidadAutomaticaEnvase3 = 0 Then

                    EnvasadoAutomatico3 = False
                    If Envase3 > 0 Then
                        CantidadEnvase3 = "'" & Envase3 & "'"
                    Else
                        CantidadEnvase3 = "NULL"
                    End If


                End If
                NEnvases3 = ObtenerCantidadUnidadesEnvase(NOrden, IDLinea, 3, Envase3, , Conex)

            Else

                If NivelSaldo <> 0 Then
                    If Envase3 > 0 Then
                        CantidadEnvase3 = "'" & Envase3 & "'"
                    Else
                        CantidadEnvase3 = "NULL"
                    End If
                Else
                    CantidadEnvase3 = "NULL"
                End If

            End If

        Else
            CantidadEnvase3 = "NULL"

        End If

        ' Both branches below apply the same per-unit logic. They differ only in where the unit
        ' IDs come from.
        If Not IsNothing(dtUnidades) Then

            ' Finalizar adds the completion date and storage location to each unit's UPDATE, and
            ' posts one stock movement for Unidades units before the loop. Without it Cambios
            ' stays Nothing and concatenates as an empty string.
            If Finalizar Then
                Cambios = ", FechaFinalizacion='" & Fecha & "', NAlmacen='" & Replace(NAlmacen, "'", "''") & "', NPasillo='" & NPasillo & "', Hilera='" & Hilera & "', Altura='" & Altura & "'"
                MovimientoStock(NOrden, IDLinea, Unidades, True, NAlmacen, NPasillo, Hilera, Altura, Saldo, NOperario, NivelSaldo, Conex)
            End If

            For Each ROW As DataRow In dtUnidades.Rows

                I = I + 1

                If I = Unidades + 1 Then Exit For
                ' Level 0 turns the unit into a not-OK unit whatever Saldo says. It clears the
                ' unit's IndiceOK and all three container columns.
                If NivelSaldo = 0 Then
                    EjecutaSQL("UPDATE UnidadesProduccion SET OK='0',NivelSaldo='" & NivelSaldo & "',NMotivoSaldo='" & NMotivoSaldo & "', IndiceOK=NULL,Envase1=NULL,Envase2=NULL,Envase3=NULL " & Cambios & " WHERE NOrden='" & NOrdenSQL & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & ROW("ID") & "'", Conex)
                Else

                    ' Automatic packaging applies only to OK output (Saldo False). Not-OK units
                    ' keep the container value prepared before the loop.
                    If Envasado1 And EnvasadoAutomatico1 And Saldo = False Then

                        ' VB's And binds tighter than Or, so the current container closes when the
                        ' count is a positive multiple of the size or above it. Example with size
                        ' 3, count 0 and container 1: units 1 to 3 raise the count to 3 in
                        ' container 1. Unit 4 prints the label for container 1, opens container 2,
                        ' resets the count and ends with count 1 in container 2.
                        If NEnvases1 Mod CantidadAutomaticaEnvase1 = 0 And NEnvases1 > 0 Or NEnvases1 > CantidadAutomaticaEnvase1 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 1, Envase1, EtiquetadoraEnvasado1)
                            CrearNuevoEnvase(NOrden, IDLinea, 1, Conex)
                            NEnvases1 = 0
                            Envase1 = Envase1 + 1
                        End If
                        ' The count then moves up by one for the unit just assigned, so it tracks
                        ' the units in the current container.
                        If NEnvases1 > CantidadAutomaticaEnvase1 Then NEnvases1 = 0 Else NEnvases1 = NEnvases1 + 1
                        CantidadEnvase1 = "'" & Envase1 & "'"
                    End If

                    ' Same closing and counting rule as level 1, applied to the level 2 container.
                    If Envasado2 And EnvasadoAutomatico2 And Saldo = False Then

                        If NEnvases2 Mod CantidadAutomaticaEnvase2 = 0 And NEnvases2 > 0 Or NEnvases2 > CantidadAutomaticaEnvase2 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 2, Envase2, EtiquetadoraEnvasado2)
                            CrearNuevoEnvase(NOrden, IDLinea, 2, Conex)
                            NEnvases2 = 0
                            Envase2 = Envase2 + 1
                        End If
                        If NEnvases2 > CantidadAutomaticaEnvase2 Then NEnvases2 = 0 Else NEnvases2 = NEnvases2 + 1
                        CantidadEnvase2 = "'" & Envase2 & "'"

                    End If


                    ' Same closing and counting rule as level 1, applied to the level 3 container.
                    If Envasado3 And EnvasadoAutomatico3 And Saldo = False Then

                        If NEnvases3 Mod CantidadAutomaticaEnvase3 = 0 And NEnvases3 > 0 Or NEnvases3 > CantidadAutomaticaEnvase3 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 3, Envase3, EtiquetadoraEnvasado3)
                            CrearNuevoEnvase(NOrden, IDLinea, 3, Conex)
                            NEnvases3 = 0
                            Envase3 = Envase3 + 1
                        End If
                        If NEnvases3 > CantidadAutomaticaEnvase3 Then NEnvases3 = 0 Else NEnvases3 = NEnvases3 + 1
                        CantidadEnvase3 = "'" & Envase3 & "'"

                    End If
                    ' Only enabled packaging levels appear in the SET list, so the other container
                    ' columns keep their stored values.
                    Dim Campos As String = ""
                    If Envasado1 Then Campos = ", Envase1=" & CantidadEnvase1
                    If Envasado2 Then Campos = Campos & ", Envase2=" & CantidadEnvase2
                    If Envasado3 Then Campos = Campos & ", Envase3=" & CantidadEnvase3

                    ' OK comes from Saldo here, while NivelSaldo and NMotivoSaldo are written as
                    ' given.
                    EjecutaSQL("UPDATE UnidadesProduccion SET OK='" & IIf(Saldo, 0, 1) & "',NMotivoSaldo='" & NMotivoSaldo & "', NivelSaldo='" & NivelSaldo & "' " & Campos & Cambios & " WHERE NOrden='" & NOrdenSQL & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & ROW("ID") & "'", Conex)

                End If

                ' A detail row is written for every processed unit, level 0 ones included. It
                ' records the process, terminal, operator, team and machine under the shared
                ' Fecha.
                EjecutaSQL("INSERT INTO DetalleUnidadesProduccion (NOrden,IDLineaArticulo,ID,NProceso,OK,NivelSaldo,Fecha,IDTerminal,NOperario,NEquipo,NMaquina) VALUES ('" & NOrdenSQL & "','" & IDLinea & "','" & ROW("ID") & "','" & NProceso & "','" & IIf(Saldo, 0, 1) & "','" & NivelSaldo & "','" & Fecha & "','" & IDTerminal & "','" & Replace(NOperario, "'", "''") & "','" & NEquipo & "','" & NMaquina & "')", Conex)

            Next
        Else
            ' Same closing step as the dtUnidades branch: location fields for each UPDATE and one
            ' stock movement for the batch.
            If Finalizar Then
                Cambios = ", FechaFinalizacion='" & Fecha & "', NAlmacen='" & Replace(NAlmacen, "'", "''") & "', NPasillo='" & NPasillo & "', Hilera='" & Hilera & "', Altura='" & Altura & "'"
                MovimientoStock(NOrden, IDLinea, Unidades, True, NAlmacen, NPasillo, Hilera, Altura, Saldo, NOperario, NivelSaldo, Conex)
            End If

            ' Without dtUnidades, the unit IDs are the range IDUnidadInicio to IDUnidadInicio +
            ' Unidades - 1, the same range that Creacion inserts.
            For I = IDUnidadInicio To IDUnidadInicio + Unidades - 1

                If NivelSaldo = 0 Then
                    EjecutaSQL("UPDATE UnidadesProduccion SET OK='0', NivelSaldo='" & NivelSaldo & "',NMotivoSaldo='" & NMotivoSaldo & "', IndiceOK=NULL,Envase1=NULL,Envase2=NULL,Envase3=NULL " & Cambios & " WHERE NOrden='" & NOrdenSQL & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & I & "'", Conex)
                Else

                    If Envasado1 And EnvasadoAutomatico1 And Saldo = False Then

                        If NEnvases1 Mod CantidadAutomaticaEnvase1 = 0 And NEnvases1 > 0 Or NEnvases1 > CantidadAutomaticaEnvase1 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 1, Envase1, EtiquetadoraEnvasado1)
                            CrearNuevoEnvase(NOrden, IDLinea, 1, Conex)
                            NEnvases1 = 0
                            Envase1 = Envase1 + 1
                        End If
                        If NEnvases1 > CantidadAutomaticaEnvase1 Then NEnvases1 = 0 Else NEnvases1 = NEnvases1 + 1
                        CantidadEnvase1 = "'" & Envase1 & "'"
                    End If

                    If Envasado2 And EnvasadoAutomatico2 And Saldo = False Then

                        If NEnvases2 Mod CantidadAutomaticaEnvase2 = 0 And NEnvases2 > 0 Or NEnvases2 > CantidadAutomaticaEnvase2 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 2, Envase2, EtiquetadoraEnvasado2)
                            CrearNuevoEnvase(NOrden, IDLinea, 2, Conex)
                            NEnvases2 = 0
                            Envase2 = Envase2 + 1
                        End If
                        If NEnvases2 > CantidadAutomaticaEnvase2 Then NEnvases2 = 0 Else NEnvases2 = NEnvases2 + 1
                        CantidadEnvase2 = "'" & Envase2 & "'"

                    End If

                    If Envasado3 And EnvasadoAutomatico3 And Saldo = False Then

                        If NEnvases3 Mod CantidadAutomaticaEnvase3 = 0 And NEnvases3 > 0 Or NEnvases3 > CantidadAutomaticaEnvase3 Then
                            ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 3, Envase3, EtiquetadoraEnvasado3)
                            CrearNuevoEnvase(NOrden, IDLinea, 3, Conex)
                            NEnvases3 = 0
                            Envase3 = Envase3 + 1
                        End If
                        If NEnvases3 > CantidadAutomaticaEnvase3 Then NEnvases3 = 0 Else NEnvases3 = NEnvases3 + 1
                        CantidadEnvase3 = "'" & Envase3 & "'"

                    End If

                    Dim Campos As String = ""
                    If Envasado1 Then Campos = ", Envase1=" & CantidadEnvase1
                    If Envasado2 Then Campos = Campos & ", Envase2=" & CantidadEnvase2
                    If Envasado3 Then Campos = Campos & ", Envase3=" & CantidadEnvase3

                    EjecutaSQL("UPDATE UnidadesProduccion SET OK='" & IIf(Saldo, 0, 1) & "',NMotivoSaldo='" & NMotivoSaldo & "', NivelSaldo='" & NivelSaldo & "' " & Campos & Cambios & " WHERE NOrden='" & NOrdenSQL & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & I & "'", Conex)

                End If

                EjecutaSQL("INSERT INTO DetalleUnidadesProduccion (NOrden,IDLineaArticulo,ID,NProceso,OK,NivelSaldo,Fecha,IDTerminal,NOperario,NEquipo,NMaquina) VALUES ('" & NOrdenSQL & "','" & IDLinea & "','" & I & "','" & NProceso & "','" & IIf(Saldo, 0, 1) & "','" & NivelSaldo & "','" & Fecha & "','" & IDTerminal & "','" & Replace(NOperario, "'", "''") & "','" & NEquipo & "','" & NMaquina & "')", Conex)

            Next
        End If

    End Sub

End Class
