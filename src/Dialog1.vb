' Lets the user pick a material code from a semicolon-separated CSV file and writes it, with three
' other text box values, as attributes on a selected body. On load, the CSV rows become "code -
' name" strings that are stored both in ListBox1 and in csvDataList. csvDataList keeps the full
' set so that the search box can rebuild a filtered ListBox1 from it on each keystroke. Picking an
' entry splits it back into TextBox4 and TextBox5. OK writes the attributes and closes the form,
' and Cancel closes it without writing.
Imports NXOpen.UF
Imports System.IO

Public Class Dialog1
    Public myPart As String
    Dim myAttributeTitle(6) As String
    Public Sub LoadCSVDataToListBox(filePath As String, listBox As ListBox)
        ' CSV dosyasını oku ve verileri ListBox'a yükle

        csvDataList.Clear()

        ' The first line is read and discarded as the header, so a file with only a header loads
        ' nothing.
        Using reader As New StreamReader(filePath)
            ' İlk satırı okuyarak CSV dosyasının başlıklarını atla
            Dim headerLine As String = reader.ReadLine()

            ' Satırları oku ve verileri yükle
            While Not reader.EndOfStream
                Dim line As String = reader.ReadLine()

                ' Only the first two fields are used; any further columns are ignored.
                Dim columns() As String = line.Split(";"c)

                ' A line with fewer than two semicolon fields, such as a blank line, is skipped;
                ' "C45 ; Steel" becomes "C45 - Steel".
                If columns.Length < 2 Then Continue While
                Dim dataToAdd As String = columns(0).Trim() & " - " & columns(1).Trim()

                ' İki değeri ListBox'a ekle
                listBox.Items.Add(dataToAdd)

                ' Veriyi listeye ekleyin
                csvDataList.Add(dataToAdd)
            End While
        End Using
    End Sub

    Private Sub TxtAra_TextChanged(sender As Object, e As EventArgs) Handles TxtAra.TextChanged
        ' Both sides are lowercased, so the match ignores case. Typing "ste" keeps "C45 - Steel",
        ' and an empty box matches every item, which restores the full list.
        Dim arananMetin As String = TxtAra.Text.ToLower()
        ListBox1.Items.Clear()

        ' Listeyi filtrele
        For Each item As String In csvDataList
            If item.ToLower().Contains(arananMetin) Then
                ListBox1.Items.Add(item)
            End If
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex <> -1 Then

            Dim selectedItem As String = ListBox1.SelectedItem.ToString()

            ' The text is split at the first " - ", and +3 skips that separator. "C45 - Steel"
            ' gives "C45" and "Steel", and any later " - " stays in the second part.
            Dim separatorIndex As Integer = selectedItem.IndexOf(" - ")
            If separatorIndex <> -1 Then
                ' " - " dize(string) ayedicine göre veri al
                Dim ilkKisim As String = selectedItem.Substring(0, separatorIndex)
                Dim ikinciKisim As String = selectedItem.Substring(separatorIndex + 3)

                ' Verileri sadece TextBox4 ve TextBox5'e yapıştır
                TextBox4.Text = ilkKisim
                TextBox5.Text = ikinciKisim

            Else
                ' Ayraç dize bulunamadı
                MsgBox("Seçili öğe geçerli bir formata sahip değil.")
            End If
        Else
            MsgBox("Listeden bir öğe seçiniz.")
        End If
    End Sub

    Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The result is set before the writes, so the caller gets OK even when no body is selected
        ' or a write fails.
        Me.DialogResult = DialogResult.OK

        Try
            ' The writes run in order, so an exception from one of them skips the rest and is only
            ' reported in a message box.
            If selectedBody IsNot Nothing Then
                selectedBody.SetAttribute("sertlik", TextBox2.Text)
                selectedBody.SetAttribute("STOCKSIZE", TextBox3.Text)
                selectedBody.SetAttribute("ZZMALZEME", TextBox4.Text)
                selectedBody.SetAttribute("MALZEME", TextBox5.Text)
            Else
                MsgBox("Seçili bir body yok.")
            End If

        Catch ex As Exception
            MsgBox("Bir hata oluştu: " & ex.Message)
        End Try

        If ListBox1.SelectedIndex <> -1 Then
            ' Seçili öğeyi al
            Dim selectedItem As String = ListBox1.SelectedItem.ToString()

            Dim firstDashIndex As Integer = selectedItem.IndexOf(" - ")

            If firstDashIndex <> -1 Then ' " - " isaretinin bulunmasi durumu
                ' " - " isareti bulundu
                Dim part1 As String = selectedItem.Substring(0, firstDashIndex)
                Dim part2 As String = selectedItem.Substring(firstDashIndex + 3)

                Try

                Catch ex As Exception

                    MsgBox(ex.Message)
                End Try

            End If

        End If

        Me.Close()

    End Sub


    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' No attributes are written on this path.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The environment variable overrides the built-in path; the built-in path is used only
        ' when the variable is not set.
        Dim filePath As String = If(Environment.GetEnvironmentVariable("SARF_KODLAR_CSV"), "D:\Onedrive\OneDrive - campus.example\My_Design\NX_DATA\MACRO\Export_To_Excel\Excel_Template\SARF_KODLAR.csv")

        ' CSV verilerini ListBox'a yükle
        LoadCSVDataToListBox(filePath, ListBox1)

        Me.StartPosition = FormStartPosition.Manual

    End Sub
End Class
