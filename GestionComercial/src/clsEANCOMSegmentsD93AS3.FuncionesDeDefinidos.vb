Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD93AS3
	' UNOA
	' DEComp
	' Crea un DE compuesto a partir de la lista de argumentos, que puede tener un núm.
	' indeterminado pero nunca mayor de 10.
	Private Function DEComp(ByRef DE1 As String, Optional ByRef DE2 As String = "", Optional ByRef DE3 As String = "", Optional ByRef DE4 As String = "", Optional ByRef DE5 As String = "", Optional ByRef DE6 As String = "", Optional ByRef DE7 As String = "", Optional ByRef DE8 As String = "", Optional ByRef DE9 As String = "", Optional ByRef DE10 As String = "") As String
		' Always emits ten components, so DEComp("A", "B") gives "A:B::::::::+".
		DEComp = DE1 & ":" & DE2 & ":" & DE3 & ":" & DE4 & ":" & DE5 & ":" & DE6 & ":" & DE7 & ":" & DE8 & ":" & DE9 & ":" & DE10 & "+"
	End Function
	' DESimp
	' Crea un DE simple con el que pasa en el argumento.
	Private Function DESimp(ByRef DElement As String) As String
		DESimp = DElement & "+"
	End Function
	' TratarTexto
	' Devuelve un texto con la longitud pedida, con las reglas de juego de caracteres
	' editadas y con los caracteres reservados escapados
	Private Function TratarTexto(ByRef Texto As String, ByRef Longitud As String) As String
		' The cut happens before escaping, so the result can exceed Longitud: with 3, "a+b"
		' becomes "a?+b".
		TratarTexto = VB.Left(Texto, CInt(Longitud))
		' Edita el DE con el alcance de caracteres previsto
		If JuegoCaracteres = "UNOA" Then
			' Upper-casing first means only capital accented letters need mapping.
			TratarTexto = VB.UCase(TratarTexto)
			TratarTexto = Replace(TratarTexto, "À", "A")
			TratarTexto = Replace(TratarTexto, "Á", "A")
			TratarTexto = Replace(TratarTexto, "È", "E")
			TratarTexto = Replace(TratarTexto, "É", "E")
			TratarTexto = Replace(TratarTexto, "Ì", "I")
			TratarTexto = Replace(TratarTexto, "Í", "I")
			TratarTexto = Replace(TratarTexto, "Ò", "O")
			TratarTexto = Replace(TratarTexto, "Ó", "O")
			TratarTexto = Replace(TratarTexto, "Ù", "U")
			TratarTexto = Replace(TratarTexto, "Ú", "U")
			TratarTexto = Replace(TratarTexto, "Ç", "C")
			TratarTexto = Replace(TratarTexto, "Ñ", "N")
		End If
		' Escapa los caracteres reservados
		TratarTexto = Replace(TratarTexto, "?", "??")
		' Doubling "?" must run before these lines, or the added release characters would be
		' doubled again: "a+b" gives "a?+b" here but "a??+b" in the other order.
		TratarTexto = Replace(TratarTexto, "'", "?'")
		TratarTexto = Replace(TratarTexto, ":", "?:")
		TratarTexto = Replace(TratarTexto, "+", "?+")
	End Function
	' TratarNumero
	' Devuelve un número redondeado a la cantidad de decimales indicada.
	Private Function TratarNumero(ByRef Numero As String, ByRef Decimales As Short) As String
		' Val stops at the first invalid character ("12,5" gives 12). Math.Round rounds halves to
		' even (2.5 gives 2). An empty Numero returns Nothing.
		If Numero <> "" Then TratarNumero = VB.Trim(Str(Math.Round(Val(Numero), Decimales)))
	End Function
End Class
