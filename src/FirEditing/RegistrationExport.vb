Imports System.Globalization
Imports System.IO
Imports ClosedXML.Excel
Imports App.Strings

Namespace FirEditing
Friend Module RegistrationExport
    Friend Const ExportSwitch As String = "--export-registration-excel"

    Private ReadOnly ExportDirectory As String = StringTable.GetString3975()
    Private ReadOnly ExportFileName As String = StringTable.GetString3976()

    ''' <summary>
    ''' Exit code 0 after export, even if no row was added; 1 with the exception on standard error.
    ''' </summary>
    Friend Sub ExportAndExit()
        Try
            ExportRegistration()
            Environment.Exit(0)
        Catch ex As Exception
            Console.Error.WriteLine(ex)
            Environment.Exit(1)
        End Try
    End Sub

    Friend Sub ExportRegistration()
        Directory.CreateDirectory(ExportDirectory)

        Dim filePath As String = Path.Combine(ExportDirectory, ExportFileName)
        Dim licenseKey As String = AppHelpers.GetLicenseKey()
        Dim startDate As Date = veldevel.FrmCasesNew.LicenseInfo.TrialStartDate
        Dim endDate As Date = veldevel.FrmCasesNew.LicenseInfo.TrialExpirationDate
        ' Compared against the last written row so an unchanged licence state adds no row.
        Dim rowFingerprint As String = BuildRow(
            licenseKey,
            StringTable.GetString3573(),
            StringTable.GetString3573(),
            StringTable.GetString3963(),
            StringTable.GetString3964(),
            startDate,
            endDate
        )

        Dim fileExists As Boolean = File.Exists(filePath)

        Using workbook As XLWorkbook = If(fileExists, New XLWorkbook(filePath), New XLWorkbook())
            Dim worksheet As IXLWorksheet

            Dim nextRow As Integer

            If Not fileExists Then
                worksheet = workbook.Worksheets.Add(StringTable.GetString3965())
                WriteHeader(worksheet)
                nextRow = 2
            Else
                worksheet = If(workbook.Worksheet(1), workbook.Worksheets.Add(StringTable.GetString3965()))
                ' An empty sheet has no last used row; that counts as 0 and gets a header.
                Dim lastRow As Integer = If(worksheet.LastRowUsed()?.RowNumber(), 0)

                If lastRow = 0 Then
                    WriteHeader(worksheet)
                    nextRow = 2
                ElseIf lastRow >= 2 AndAlso String.Equals(ReadRowFingerprint(worksheet, lastRow), rowFingerprint, StringComparison.Ordinal) Then
                    Return
                Else
                    nextRow = lastRow + 1
                End If
            End If

            Dim dateTimeStr As String = DateTime.Now.ToString(StringTable.GetString3966(), CultureInfo.InvariantCulture)

            worksheet.Cell(nextRow, 1).Value = dateTimeStr
            worksheet.Cell(nextRow, 2).Value = licenseKey
            worksheet.Cell(nextRow, 3).Value = StringTable.GetString3573()
            worksheet.Cell(nextRow, 4).Value = StringTable.GetString3573()
            worksheet.Cell(nextRow, 5).Value = StringTable.GetString3963()
            worksheet.Cell(nextRow, 6).Value = StringTable.GetString3964()
            worksheet.Cell(nextRow, 7).Value = startDate
            worksheet.Cell(nextRow, 8).Value = endDate

            ' A loaded workbook saves back to its own path; a new one needs the path given.
            If fileExists Then
                workbook.Save()
            Else
                workbook.SaveAs(filePath)
            End If
        End Using
    End Sub

    Private Function BuildRow(licensaNum As String, nomeOficina As String, offComarca As String, uf As String, category As String, trialStartDate As Date, trialEndDate As Date) As String
        ' Field order must match columns 2 to 8 as written in ExportRegistration, since
        ' ReadRowFingerprint rebuilds the same join from the sheet.
        Return String.Join(StringTable.GetString2625(), {If(licensaNum, StringTable.GetString246()), If(nomeOficina, StringTable.GetString246()), If(offComarca, StringTable.GetString246()), If(uf, StringTable.GetString246()), If(category, StringTable.GetString246()), FormatDate(trialStartDate), FormatDate(trialEndDate)})
    End Function

    Private Function ReadRowFingerprint(worksheet As IXLWorksheet, rowNumber As Integer) As String
        Dim values(6) As String

        For i As Integer = 0 To 6
            ' Column 1 holds the export time and is left out, so identical rows written at
            ' different times still match.
            values(i) = ReadCellText(worksheet.Cell(rowNumber, i + 2))
        Next

        Return String.Join(StringTable.GetString2625(), values)
    End Function

    Private Function ReadCellText(cell As IXLCell) As String
        Dim datePart As Date
        ' Date cells are cut to the day and formatted as FormatDate does, so stored dates compare
        ' equal to BuildRow's text.
        If cell.TryGetValue(Of Date)(datePart) Then
            Return datePart.Date.ToString(StringTable.CachedString1228(), CultureInfo.InvariantCulture)
        End If

        Return cell.GetString().Trim()
    End Function

    Private Sub WriteHeader(worksheet As IXLWorksheet)
        worksheet.Cell(1, 1).Value = StringTable.GetString3967()
        worksheet.Cell(1, 2).Value = StringTable.GetString3968()
        worksheet.Cell(1, 3).Value = StringTable.GetString3969()
        worksheet.Cell(1, 4).Value = StringTable.GetString3970()
        worksheet.Cell(1, 5).Value = StringTable.GetString3971()
        worksheet.Cell(1, 6).Value = StringTable.GetString3972()
        worksheet.Cell(1, 7).Value = StringTable.GetString3973()
        worksheet.Cell(1, 8).Value = StringTable.GetString3974()
    End Sub

    Friend Function FormatDate(value As Date) As String
        Return value.Date.ToString(StringTable.CachedString1228(), CultureInfo.InvariantCulture)
    End Function
End Module
End Namespace
