Imports System.Drawing.Printing.PrinterSettings


Public Class clsFuncionesCocheria

    ''' <summary>
    ''' The "ContraseniaAdmin" entry of appSettings in the .config of the program that loads this
    ''' library, so each installation sets its own.
    ''' </summary>
    Public Shared Function CONTRASENA_ADMIN() As String

        Return System.Configuration.ConfigurationManager.AppSettings("ContraseniaAdmin")

    End Function

    ''' <summary>
    ''' Date pattern for literals in MySQL queries; #1/1/1900# formats as "1900-01-01".
    ''' </summary>
    Public Shared Function strFormatoFechaMySql() As String

        Return "yyyy-MM-dd"

    End Function


    ''' <summary>
    ''' Value stored in fechaBajaLogica for rows the queries treat as active.
    ''' </summary>
    Public Shared Function cFechaVacia() As DateTime

        Dim fec As Date = #1/1/1900#
        Return fec

    End Function

    ''' <summary>
    ''' KeyPress filter that returns the key code to keep, or 0 to drop the key. Backspace (8) and
    ''' Enter (13) always pass.
    ''' </summary>
    Public Shared Function SoloNumeros(ByVal Keyascii As Short, Optional ByVal Enteros As Boolean = False, Optional ByVal texto As String = "") As Double

        Dim numeros_str As String

        If Enteros Then
            ' Integer mode allows only digits and the minus sign, and the minus is accepted in any
            ' position.
            numeros_str = "1234567890-"
        Else
            numeros_str = "1234567890-,."
        End If

        If Keyascii <> Keys.Back And Keyascii <> Keys.Return Then
            If InStr(numeros_str, Chr(Keyascii)) = 0 Then Keyascii = 0
        End If

        Select Case Keyascii
            Case 44
                ' Only one comma may appear in the text already typed.
                If InStr(texto, ",") > 0 Then
                    Keyascii = 0
                End If
                If Enteros Then
                    Keyascii = 0
                End If
            Case 46
                ' A period becomes a comma, so the decimal separator is always a comma. Example:
                ' "." after "12" returns 44 and gives "12,"; after "1,5" it returns 0.
                Keyascii = 44
                If InStr(texto, ",") > 0 Then
                    Keyascii = 0
                End If
                If Enteros Then
                    Keyascii = 0
                End If
        End Select

        SoloNumeros = Keyascii

    End Function

    ''' <summary>
    ''' Names of the installed printers, in a 1-based VB Collection.
    ''' </summary>
    Public Shared Function ColeccionImpresoras() As Collection

        Dim coleccion As Collection
        Dim impresora As String

        coleccion = New Collection
        For Each impresora In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            coleccion.Add(impresora.ToString)
        Next

        Return coleccion

    End Function

    ''' <summary>
    ''' A new PrintDocument starts on the system default printer, so its name is returned.
    ''' </summary>
    Public Shared Function ImpresoraPorDefecto() As String

        Dim printerDoc As New System.Drawing.Printing.PrintDocument
        Dim strImpresora As String
        strImpresora = printerDoc.PrinterSettings.PrinterName

        Return strImpresora

    End Function


    ''' <summary>
    ''' Affects only direct children of the group box, not nested containers. TypeName matches exact
    ''' class names, so derived controls are skipped. TextBoxes become read-only instead of
    ''' disabled.
    ''' </summary>
    Public Shared Sub BloquearControlesFrame(ByVal oFrame As GroupBox, ByVal blnHabilitar As Boolean)

        Dim oControl As Object

        For Each oControl In oFrame.Controls
            ' An error on one control is ignored so the remaining controls are still processed.
            Try
                Select Case TypeName(oControl)
                    Case "TextBox"
                        ' Late-bound call through Object, which needs Option Strict Off.
                        oControl.ReadOnly = Not blnHabilitar
                    Case "CheckBox"
                        CType(oControl, CheckBox).Enabled = blnHabilitar
                    Case "RadioButton"
                        CType(oControl, RadioButton).Enabled = blnHabilitar
                End Select
            Catch
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Empty text or Nothing gives 0. Other text goes through CDbl, which uses the current culture
    ''' and throws on non-numeric input.
    ''' </summary>
    Public Shared Function ConvertToDecimal(ByVal strImporte As String) As Double

        'Convierte un String a Decimal:
        If strImporte = "" Then
            ConvertToDecimal = 0
        Else
            ConvertToDecimal = CDbl(strImporte)
        End If

    End Function

    ''' <summary>
    ''' Turns a comma decimal into a period for reports; "12,5" becomes "12.5".
    ''' </summary>
    Public Shared Function CorregirNumeroDecimal(ByVal numero) As String

        'Funcion que Corrije el Decimal en los distintos equipos, para mostrarlos en reportes.
        Return Replace(numero, ",", ".")

    End Function


    ''' <summary>
    ''' Wraps text at spaces; a word longer than the limit stays whole. Example with limit 7: "uno
    ''' dos tres" gives "uno dos" and "tres" on separate lines.
    ''' </summary>
    Public Shared Function ArmarColumna(ByVal strTexto As String, ByVal intLimiteCaracteres As Integer) As String

        'Esta funcion se usa para imprimir en los reportes caracteres sin que se superpongan.
        Dim arrResultado() As String
        Dim vstrSalida As String
        Dim vstrLinea As String
        Dim vstrPalabra As String

        arrResultado = Split(strTexto, " ")
        For Each vstrPalabra In arrResultado
            If Len(Trim(vstrLinea & " " & vstrPalabra)) > intLimiteCaracteres Then
                'Si la línea supera el límite actual, se envía a la salida.
                'Si está vacía la salida la carga en esta primer pasada:
                If vstrSalida = "" Then
                    vstrSalida = vstrLinea
                Else
                    'O la concatena con las anteriores.
                    vstrSalida = vstrSalida & vbCrLf & vstrLinea
                End If
                'Paso la última palabra a la línea:
                vstrLinea = vstrPalabra
            Else
                'La sigue concatenando:
                If vstrLinea = "" Then
                    vstrLinea = vstrPalabra
                Else
                    vstrLinea = vstrLinea & " " & vstrPalabra
                End If
            End If
        Next
        ' The last line starts on a new line, unless it is the only one.
        If vstrSalida = "" Then
            vstrSalida = vstrLinea
        Else
            vstrSalida = vstrSalida & vbCrLf & vstrLinea
        End If
        ArmarColumna = vstrSalida

    End Function


End Class
