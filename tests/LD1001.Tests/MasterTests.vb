''' <summary>
''' The master lookups as the form calls them, on the sample company 1. A lookup that finds
''' nothing leaves "" where the previous one put a name (the form reads the name, not the result).
''' </summary>
Public Class MasterTests
    <Fact>
    Public Sub StoreFoundAndNotFound()
        Dim objCommDB = NewCommDB()
        ' Store 1 of company 1 exists, and the found name is read from mstrTENPO_Name, not from
        ' the return value.
        Dim obj As New clsTENPO.mclsTENPO With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mintKAISYA = 1, .mintCD = 1}
        Assert.True(obj.fncTENPO_Check())
        Assert.Equal("本店", obj.mstrTENPO_Name)
        obj.mintCD = 99
        Assert.False(obj.fncTENPO_Check())
        ' A miss clears the name left by the previous hit instead of keeping "本店".
        Assert.Equal("", obj.mstrTENPO_Name)
    End Sub

    <Fact>
    Public Sub StaffFoundWithPasswordAndNotFound()
        Dim objCommDB = NewCommDB()
        ' Staff 2 has password 1234 and level 1. Staff 1 is found with password 0, and staff 99 is
        ' not found.
        Dim obj As New clsTANTO.mclsTANTO With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mintKAISYA = 1, .mlngCD = 2}
        Assert.True(obj.fncTANTO_Check())
        Assert.NotEqual("", obj.mstrTANTO_Name)
        Assert.Equal(1234, obj.mintPassWord)
        Assert.Equal(1, obj.mintLevel)
        obj.mlngCD = 1
        Assert.True(obj.fncTANTO_Check())
        Assert.Equal(0, obj.mintPassWord)
        obj.mlngCD = 99
        Assert.False(obj.fncTANTO_Check())
        Assert.Equal("", obj.mstrTANTO_Name)
    End Sub

    <Fact>
    Public Sub SettingAndNameFoundAndNotFound()
        Dim objCommDB = NewCommDB()
        Dim obj As New clsSNAME.mclsSNAME With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB}
        ' The table is cleared before element 0's key is set. fncその他名_get reads the key from
        ' mudtSNAME(0) and fills in its values and name.
        obj.subその他名_Clear_All()
        obj.mudtSNAME(0).mintKAISYA = 1
        obj.mudtSNAME(0).mintMAIN = 999
        obj.mudtSNAME(0).mlngSUB = 155
        Assert.True(obj.fncその他名_get())
        Assert.Equal(2D, obj.mudtSNAME(0).mdecVALUE1)
        Assert.Equal(1D, obj.mudtSNAME(0).mdecVALUE2)
        Assert.NotEqual("", obj.mudtSNAME(0).mstrNM)
        ' An unknown sub under the same main returns False and empties the name.
        obj.mudtSNAME(0).mlngSUB = 998
        Assert.False(obj.fncその他名_get())
        Assert.Equal("", obj.mudtSNAME(0).mstrNM)

        ' The single-name check uses its own key fields, separate from mudtSNAME.
        obj.mintKaisya = 1
        obj.mintMain = 90
        obj.mlngSub = 1
        Assert.True(obj.fncSname_Check())
        Assert.Equal("東地区", obj.mstrSname_Name)
        obj.mlngSub = 99
        Assert.False(obj.fncSname_Check())
        Assert.Equal("", obj.mstrSname_Name)
    End Sub

    <Fact>
    Public Sub PointTableIsFilledWithSubAndValue1()
        Dim objCommDB = NewCommDB()
        Dim obj As New clsSNAME.mclsSNAME With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mintKaisya = 1}
        Dim dtb As New DataTable
        ' SUB is made the primary key so Rows.Find can look rows up by it. Main 74 yields three
        ' rows, and SUB 500 carries VALUE1 60.
        dtb.PrimaryKey = {dtb.Columns.Add("SUB", GetType(Integer))}
        dtb.Columns.Add("VALUE1", GetType(Integer))
        Assert.True(obj.FncSubValue1_Get(dtb, 74))
        Assert.Equal(3, dtb.Rows.Count)
        Assert.Equal(60, CInt(dtb.Rows.Find(500)("VALUE1")))
    End Sub

    <Fact>
    Public Sub PostalCodeFoundAndNotFound()
        Dim objCommDB = NewCommDB()
        Dim obj As New clsZIPMF.mclsZIPMF With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB}
        ' The array must hold element 0 before its code is set. A miss clears mstrNM1.
        ReDim obj.mudtZIPMF(0)
        obj.mudtZIPMF(0).mintCD = 1500001
        Assert.True(obj.fnc郵便番号_get())
        Assert.Equal("東京都渋谷区", obj.mudtZIPMF(0).mstrNM1)
        Assert.Equal("神宮前", obj.mudtZIPMF(0).mstrNM2)
        obj.mudtZIPMF(0).mintCD = 1000002
        Assert.False(obj.fnc郵便番号_get())
        Assert.Equal("", obj.mudtZIPMF(0).mstrNM1)
    End Sub
End Class
