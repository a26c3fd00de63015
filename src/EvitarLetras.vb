''' <summary>
''' Keeps a text box to digits in two steps that share the Elim flag. A KeyPress handler sets Elim
''' when the key is neither a digit nor Backspace (the decimal variant also lets comma and point
''' through). The TextChanged handler then runs after the key has reached the box and rebuilds the
''' text from its digits alone.
''' </summary>
Module EvitarLetras
    Dim Elim As Boolean

    Public Sub TeclaPFech(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'determina que solo se puedan escribir números
        Dim Num As String
        Dim Elimin As Boolean
        Num = CStr(e.KeyChar)
        Elimin = (ChrW(Keys.Back) = e.KeyChar)
        If IsNumeric(Num) = False Then
            If Elimin = True Then
                Elim = False
            Else
                Elim = True
            End If
        Else
            Elim = False
        End If
    End Sub

    Public Sub TeclaPFechDecimal(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'determina que solo se puedan escribir números, coma y punto
        Dim Num As String
        Dim Elimin As Boolean
        Num = CStr(e.KeyChar)
        Elimin = (ChrW(Keys.Back) = e.KeyChar)
        If IsNumeric(Num) = False Then
            If Num = "," Or Num = "." Then
                Elim = False
            ElseIf Elimin = True Then
                Elim = False
            Else
                Elim = True
            End If
        Else
            Elim = False
        End If
    End Sub

    Public Sub ElimCarFech(ByVal sender As Object, ByVal e As EventArgs)

        Dim Car, Cad1, Cad2 As String
        Dim I As Integer

        Cad1 = sender.text
        Cad2 = ""
        'Este algoritmo elimina los caracteres introducidos que
        'no sean numéricos.

        If Elim = True Then
            If Len(Cad1) <> 0 Then
                ' Cleared before Text is reassigned, because that assignment raises TextChanged
                ' again and the nested call must find nothing to do.
                Elim = False
                For I = 1 To Len(Cad1)
                    Car = Mid$(Cad1, I, 1)
                    If IsNumeric(Car) = True Then
                        Cad2 = Cad2 & Car
                    End If
                Next I
                sender.text = Cad2

                ' For example "12a" becomes "12" and the caret is put back at the end, position 2.
                sender.SelectionStart = Len(sender.Text)
            End If
        End If
    End Sub

End Module
