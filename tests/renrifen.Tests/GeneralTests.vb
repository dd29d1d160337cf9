Imports System.IO
' The first commit's own rules in General_Class that need no database.
Public Class GeneralTests
    <Fact>
    Public Sub Get_Code_turns_digits_into_the_cost_letters()
        Assert.Equal("ABOI", General_Class.Get_Code("1209"))
        ' A DBNull input gives an empty string.
        Assert.Equal("", General_Class.Get_Code(DBNull.Value))
    End Sub

    <Fact>
    Public Sub Set_removechar_keeps_ascii_letters_and_digits()
        ' The hyphen and the space are dropped, and the letters keep their case.
        Assert.Equal("A12b", General_Class.Set_removechar("A-12 b"))
        Assert.Equal("", General_Class.Set_removechar(Nothing))
    End Sub

    <Fact>
    Public Sub Get_Security_is_the_md5_hex_of_the_text()
        ' The expected value is the well-known lower-case MD5 hex digest of "abc".
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", General_Class.Get_Security("abc"))
    End Sub

    <Fact>
    Public Sub Get_Printer_maps_the_logical_names_and_passes_real_ones()
        ' Setting PRINTER2 makes the logical name "Printer2" resolve to it, while an unmapped name
        ' such as "Kitchen" comes back unchanged.
        Global.renrifen.My.MySettings.Default.PRINTER2 = "PDF"
        Assert.Equal("PDF", General_Class.Get_Printer("Printer2"))
        Assert.Equal("Kitchen", General_Class.Get_Printer("Kitchen"))
    End Sub

    <Fact>
    Public Sub Error_Update_appends_to_errorfile()
        Dim Path As String = Application.StartupPath & "\errorfile.txt"
        ' The file may not exist yet, in which case the earlier content counts as empty.
        Dim Before As String = If(File.Exists(Path), File.ReadAllText(Path), "")
        General_Class.Error_Update("first test line")
        General_Class.Error_Update("second test line")
        Dim After As String = File.ReadAllText(Path)
        ' Earlier content stays as the prefix, so the calls append instead of overwriting.
        Assert.StartsWith(Before, After)
        Assert.True(After.IndexOf("first test line") < After.IndexOf("second test line"))
    End Sub
End Class
