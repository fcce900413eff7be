Imports System.IO

' Workbooks read and written through DevExpressExcel (xcl) and moduliExcel, as the imports, exports and models do.
Public Class ExcelTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID-named folder per test instance keeps the files of different tests apart, and Dispose
    ''' deletes it with all its content.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "excel_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xWorkBook and xcl are shared, so each test starts from a new workbook holding only the
    ''' BCTool sheet, already selected.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        xWorkBook = New DevExpress.Spreadsheet.Workbook
        xcl.Aggiungi("BCTool")
        xcl.VaiAFoglio("BCTool")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tests reopen files through ApriWorkbook, so this disposes whichever workbook is current
        ' at the end.
        If xWorkBook IsNot Nothing Then xWorkBook.Dispose()
        Directory.Delete(cartella, True)
    End Sub

    <Fact>
    Public Sub RileggeSulFoglioQuantoScrittoDopoSalvaEApri()
        Dim nome As String = Path.Combine(cartella, "dati.xlsx")
        xcl.ScriviNumero("F3", 1250)
        xcl.ScriviTesto("AB3", "0123")
        xcl.ScriviData("C2", #12/31/2023#)
        SalvaWorkbook(nome)
        ' Disposing before ApriWorkbook makes the reads below come from the saved file, not from
        ' the workbook in memory.
        xWorkBook.Dispose()

        Assert.True(ApriWorkbook(nome))
        Assert.True(xcl.VaiAFoglio("BCTool"))
        Assert.Equal(1250, xcl.LeggiNumero("F3"))
        Assert.Equal("1250", xcl.LeggiTesto("F3"))
        Assert.Equal("0123", xcl.LeggiTesto(xcl.ConvertToLetter(28) & "3"))
        Assert.Equal(#12/31/2023#, xcl.LeggiData("C2"))
        ' LeggiTesto gives Nothing for a date cell, while for the number in F3 it gives "1250".
        Assert.Null(xcl.LeggiTesto("C2"))
    End Sub

    <Fact>
    Public Sub LaFormulaMostraIlValoreCalcolatoDopoCalculateFullRebuild()
        Dim nome As String = Path.Combine(cartella, "formula.xlsx")
        xcl.ScriviNumero("A1", 2)
        xcl.ScriviNumero("A2", 3)
        Assert.True(xcl.ScriviFormula("A3", "=A1*A2"))
        xcl.ScriviNumero("A1", 5)
        ' Example: A1 becomes 5 after the formula was written, so the full rebuild gives 5 * 3 =
        ' 15 in A3.
        xWorkBook.CalculateFullRebuild()
        Assert.Equal(15, xcl.LeggiNumero("A3"))

        ' The cleared A2 counts as 0 in the formula, so after rebuild, save and reopen A3 reads 5
        ' * 0 = 0.
        xWorkSheet.Clear(xWorkSheet("A2:A2"))
        xWorkBook.CalculateFullRebuild()
        SalvaWorkbook(nome)
        xWorkBook.Dispose()
        ApriWorkbook(nome)
        xcl.VaiAFoglio("BCTool")
        Assert.Equal(0, xcl.LeggiNumero("A3"))
    End Sub

    <Fact>
    Public Sub IlFoglioSiCercaSenzaMaiuscoleEQuelloMancanteDaFalse()
        ' The sheet is found despite the different case, and SheetName reports the stored
        ' "BCTool".
        Assert.True(xcl.VaiAFoglio("BCtool"))
        Assert.Equal("BCTool", xcl.SheetName())
        Assert.Equal(1, xcl.Foglio)

        ' A missing sheet gives False and leaves the current sheet selected.
        Assert.False(xcl.VaiAFoglio("P_Iniziali"))
        Assert.Equal("BCTool", xcl.SheetName())
    End Sub

    <Fact>
    Public Sub ApriWorkbookDaErroreSeIlFileNonEUnaCartellaXlsx()
        Dim nome As String = Path.Combine(cartella, "vecchio.xls")
        ' Text saved under an .xls name is no xlsx workbook, so opening it must throw.
        File.WriteAllText(nome, "non è una cartella di lavoro")
        Dim aperta = xWorkBook

        Assert.ThrowsAny(Of Exception)(Function() ApriWorkbook(nome))
        ' xWorkBook no longer holds the workbook that was open before the call, even though the
        ' load threw.
        Assert.NotSame(aperta, xWorkBook)
    End Sub

End Class
