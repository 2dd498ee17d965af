Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FTMateriasPrimasEtiquetasDataTable
        Inherits Global.System.Data.TypedTableBase(Of FTMateriasPrimasEtiquetasRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNMateriaPrima = MyBase.Columns("NMateriaPrima")
            Me.columnCampo1 = MyBase.Columns("Campo1")
            Me.columnCampo2 = MyBase.Columns("Campo2")
            Me.columnCampo3 = MyBase.Columns("Campo3")
            Me.columnCampo4 = MyBase.Columns("Campo4")
            Me.columnCampo5 = MyBase.Columns("Campo5")
            Me.columnCampo6 = MyBase.Columns("Campo6")
            Me.columnCampo7 = MyBase.Columns("Campo7")
            Me.columnCampo8 = MyBase.Columns("Campo8")
            Me.columnCampo9 = MyBase.Columns("Campo9")
            Me.columnCampo10 = MyBase.Columns("Campo10")
            Me.columnCampo11 = MyBase.Columns("Campo11")
            Me.columnCampo12 = MyBase.Columns("Campo12")
            Me.columnCampo13 = MyBase.Columns("Campo13")
            Me.columnCampo14 = MyBase.Columns("Campo14")
            Me.columnCampo15 = MyBase.Columns("Campo15")
            Me.columnCampo16 = MyBase.Columns("Campo16")
            Me.columnCampo17 = MyBase.Columns("Campo17")
            Me.columnCampo18 = MyBase.Columns("Campo18")
            Me.columnCampo19 = MyBase.Columns("Campo19")
            Me.columnCampo20 = MyBase.Columns("Campo20")
            Me.columnCampo21 = MyBase.Columns("Campo21")
            Me.columnCampo22 = MyBase.Columns("Campo22")
            Me.columnCampo23 = MyBase.Columns("Campo23")
            Me.columnCampo24 = MyBase.Columns("Campo24")
            Me.columnCampo25 = MyBase.Columns("Campo25")
            Me.columnCampo26 = MyBase.Columns("Campo26")
            Me.columnCampo27 = MyBase.Columns("Campo27")
            Me.columnCampo28 = MyBase.Columns("Campo28")
            Me.columnCampo29 = MyBase.Columns("Campo29")
            Me.columnCampo30 = MyBase.Columns("Campo30")
            Me.columnCampo31 = MyBase.Columns("Campo31")
            Me.columnCampo32 = MyBase.Columns("Campo32")
            Me.columnCampo33 = MyBase.Columns("Campo33")
            Me.columnCampo34 = MyBase.Columns("Campo34")
            Me.columnCampo35 = MyBase.Columns("Campo35")
            Me.columnCampo36 = MyBase.Columns("Campo36")
            Me.columnCampo37 = MyBase.Columns("Campo37")
            Me.columnCampo38 = MyBase.Columns("Campo38")
            Me.columnCampo39 = MyBase.Columns("Campo39")
            Me.columnCampo40 = MyBase.Columns("Campo40")
            Me.columnCampo41 = MyBase.Columns("Campo41")
            Me.columnCampo42 = MyBase.Columns("Campo42")
            Me.columnCampo43 = MyBase.Columns("Campo43")
            Me.columnCampo44 = MyBase.Columns("Campo44")
            Me.columnCampo45 = MyBase.Columns("Campo45")
            Me.columnCampo46 = MyBase.Columns("Campo46")
            Me.columnCampo47 = MyBase.Columns("Campo47")
            Me.columnCampo48 = MyBase.Columns("Campo48")
            Me.columnCampo49 = MyBase.Columns("Campo49")
            Me.columnCampo50 = MyBase.Columns("Campo50")
            Me.columnCampo51 = MyBase.Columns("Campo51")
            Me.columnCampo52 = MyBase.Columns("Campo52")
            Me.columnCampo53 = MyBase.Columns("Campo53")
            Me.columnCampo54 = MyBase.Columns("Campo54")
            Me.columnCampo55 = MyBase.Columns("Campo55")
            Me.columnCampo56 = MyBase.Columns("Campo56")
            Me.columnCampo57 = MyBase.Columns("Campo57")
            Me.columnCampo58 = MyBase.Columns("Campo58")
            Me.columnCampo59 = MyBase.Columns("Campo59")
            Me.columnCampo60 = MyBase.Columns("Campo60")
            Me.columnCampo61 = MyBase.Columns("Campo61")
            Me.columnCampo62 = MyBase.Columns("Campo62")
            Me.columnCampo63 = MyBase.Columns("Campo63")
            Me.columnCampo64 = MyBase.Columns("Campo64")
            Me.columnCampo65 = MyBase.Columns("Campo65")
            Me.columnCampo66 = MyBase.Columns("Campo66")
            Me.columnCampo67 = MyBase.Columns("Campo67")
            Me.columnCampo68 = MyBase.Columns("Campo68")
            Me.columnCampo69 = MyBase.Columns("Campo69")
            Me.columnCampo70 = MyBase.Columns("Campo70")
            Me.columnCampo71 = MyBase.Columns("Campo71")
            Me.columnCampo72 = MyBase.Columns("Campo72")
            Me.columnCampo73 = MyBase.Columns("Campo73")
            Me.columnCampo74 = MyBase.Columns("Campo74")
            Me.columnCampo75 = MyBase.Columns("Campo75")
            Me.columnCampo76 = MyBase.Columns("Campo76")
            Me.columnCampo77 = MyBase.Columns("Campo77")
            Me.columnCampo78 = MyBase.Columns("Campo78")
            Me.columnCampo79 = MyBase.Columns("Campo79")
            Me.columnCampo80 = MyBase.Columns("Campo80")
            Me.columnCampo81 = MyBase.Columns("Campo81")
            Me.columnCampo82 = MyBase.Columns("Campo82")
            Me.columnCampo83 = MyBase.Columns("Campo83")
            Me.columnCampo84 = MyBase.Columns("Campo84")
            Me.columnCampo85 = MyBase.Columns("Campo85")
            Me.columnCampo86 = MyBase.Columns("Campo86")
            Me.columnCampo87 = MyBase.Columns("Campo87")
            Me.columnCampo88 = MyBase.Columns("Campo88")
            Me.columnCampo89 = MyBase.Columns("Campo89")
            Me.columnCampo90 = MyBase.Columns("Campo90")
            Me.columnCampo91 = MyBase.Columns("Campo91")
            Me.columnCampo92 = MyBase.Columns("Campo92")
            Me.columnCampo93 = MyBase.Columns("Campo93")
            Me.columnCampo94 = MyBase.Columns("Campo94")
            Me.columnCampo95 = MyBase.Columns("Campo95")
            Me.columnCampo96 = MyBase.Columns("Campo96")
            Me.columnCampo97 = MyBase.Columns("Campo97")
            Me.columnCampo98 = MyBase.Columns("Campo98")
            Me.columnCampo99 = MyBase.Columns("Campo99")
            Me.columnCampo100 = MyBase.Columns("Campo100")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNMateriaPrima = New Global.System.Data.DataColumn("NMateriaPrima", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMateriaPrima)
            Me.columnCampo1 = New Global.System.Data.DataColumn("Campo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo1)
            Me.columnCampo2 = New Global.System.Data.DataColumn("Campo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo2)
            Me.columnCampo3 = New Global.System.Data.DataColumn("Campo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo3)
            Me.columnCampo4 = New Global.System.Data.DataColumn("Campo4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo4)
            Me.columnCampo5 = New Global.System.Data.DataColumn("Campo5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo5)
            Me.columnCampo6 = New Global.System.Data.DataColumn("Campo6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo6)
            Me.columnCampo7 = New Global.System.Data.DataColumn("Campo7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo7)
            Me.columnCampo8 = New Global.System.Data.DataColumn("Campo8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo8)
            Me.columnCampo9 = New Global.System.Data.DataColumn("Campo9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo9)
            Me.columnCampo10 = New Global.System.Data.DataColumn("Campo10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo10)
            Me.columnCampo11 = New Global.System.Data.DataColumn("Campo11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo11)
            Me.columnCampo12 = New Global.System.Data.DataColumn("Campo12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo12)
            Me.columnCampo13 = New Global.System.Data.DataColumn("Campo13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo13)
            Me.columnCampo14 = New Global.System.Data.DataColumn("Campo14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo14)
            Me.columnCampo15 = New Global.System.Data.DataColumn("Campo15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo15)
            Me.columnCampo16 = New Global.System.Data.DataColumn("Campo16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo16)
            Me.columnCampo17 = New Global.System.Data.DataColumn("Campo17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo17)
            Me.columnCampo18 = New Global.System.Data.DataColumn("Campo18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo18)
            Me.columnCampo19 = New Global.System.Data.DataColumn("Campo19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo19)
            Me.columnCampo20 = New Global.System.Data.DataColumn("Campo20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo20)
            Me.columnCampo21 = New Global.System.Data.DataColumn("Campo21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo21)
            Me.columnCampo22 = New Global.System.Data.DataColumn("Campo22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo22)
            Me.columnCampo23 = New Global.System.Data.DataColumn("Campo23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo23)
            Me.columnCampo24 = New Global.System.Data.DataColumn("Campo24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo24)
            Me.columnCampo25 = New Global.System.Data.DataColumn("Campo25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo25)
            Me.columnCampo26 = New Global.System.Data.DataColumn("Campo26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo26)
            Me.columnCampo27 = New Global.System.Data.DataColumn("Campo27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo27)
            Me.columnCampo28 = New Global.System.Data.DataColumn("Campo28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo28)
            Me.columnCampo29 = New Global.System.Data.DataColumn("Campo29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo29)
            Me.columnCampo30 = New Global.System.Data.DataColumn("Campo30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo30)
            Me.columnCampo31 = New Global.System.Data.DataColumn("Campo31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo31)
            Me.columnCampo32 = New Global.System.Data.DataColumn("Campo32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo32)
            Me.columnCampo33 = New Global.System.Data.DataColumn("Campo33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo33)
            Me.columnCampo34 = New Global.System.Data.DataColumn("Campo34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo34)
            Me.columnCampo35 = New Global.System.Data.DataColumn("Campo35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo35)
            Me.columnCampo36 = New Global.System.Data.DataColumn("Campo36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo36)
            Me.columnCampo37 = New Global.System.Data.DataColumn("Campo37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo37)
            Me.columnCampo38 = New Global.System.Data.DataColumn("Campo38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo38)
            Me.columnCampo39 = New Global.System.Data.DataColumn("Campo39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo39)
            Me.columnCampo40 = New Global.System.Data.DataColumn("Campo40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo40)
            Me.columnCampo41 = New Global.System.Data.DataColumn("Campo41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo41)
            Me.columnCampo42 = New Global.System.Data.DataColumn("Campo42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo42)
            Me.columnCampo43 = New Global.System.Data.DataColumn("Campo43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo43)
            Me.columnCampo44 = New Global.System.Data.DataColumn("Campo44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo44)
            Me.columnCampo45 = New Global.System.Data.DataColumn("Campo45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo45)
            Me.columnCampo46 = New Global.System.Data.DataColumn("Campo46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo46)
            Me.columnCampo47 = New Global.System.Data.DataColumn("Campo47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo47)
            Me.columnCampo48 = New Global.System.Data.DataColumn("Campo48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo48)
            Me.columnCampo49 = New Global.System.Data.DataColumn("Campo49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo49)
            Me.columnCampo50 = New Global.System.Data.DataColumn("Campo50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo50)
            Me.columnCampo51 = New Global.System.Data.DataColumn("Campo51", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo51)
            Me.columnCampo52 = New Global.System.Data.DataColumn("Campo52", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo52)
            Me.columnCampo53 = New Global.System.Data.DataColumn("Campo53", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo53)
            Me.columnCampo54 = New Global.System.Data.DataColumn("Campo54", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo54)
            Me.columnCampo55 = New Global.System.Data.DataColumn("Campo55", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo55)
            Me.columnCampo56 = New Global.System.Data.DataColumn("Campo56", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo56)
            Me.columnCampo57 = New Global.System.Data.DataColumn("Campo57", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo57)
            Me.columnCampo58 = New Global.System.Data.DataColumn("Campo58", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo58)
            Me.columnCampo59 = New Global.System.Data.DataColumn("Campo59", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo59)
            Me.columnCampo60 = New Global.System.Data.DataColumn("Campo60", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo60)
            Me.columnCampo61 = New Global.System.Data.DataColumn("Campo61", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo61)
            Me.columnCampo62 = New Global.System.Data.DataColumn("Campo62", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo62)
            Me.columnCampo63 = New Global.System.Data.DataColumn("Campo63", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo63)
            Me.columnCampo64 = New Global.System.Data.DataColumn("Campo64", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo64)
            Me.columnCampo65 = New Global.System.Data.DataColumn("Campo65", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo65)
            Me.columnCampo66 = New Global.System.Data.DataColumn("Campo66", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo66)
            Me.columnCampo67 = New Global.System.Data.DataColumn("Campo67", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo67)
            Me.columnCampo68 = New Global.System.Data.DataColumn("Campo68", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo68)
            Me.columnCampo69 = New Global.System.Data.DataColumn("Campo69", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo69)
            Me.columnCampo70 = New Global.System.Data.DataColumn("Campo70", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo70)
            Me.columnCampo71 = New Global.System.Data.DataColumn("Campo71", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo71)
            Me.columnCampo72 = New Global.System.Data.DataColumn("Campo72", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo72)
            Me.columnCampo73 = New Global.System.Data.DataColumn("Campo73", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo73)
            Me.columnCampo74 = New Global.System.Data.DataColumn("Campo74", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo74)
            Me.columnCampo75 = New Global.System.Data.DataColumn("Campo75", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo75)
            Me.columnCampo76 = New Global.System.Data.DataColumn("Campo76", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo76)
            Me.columnCampo77 = New Global.System.Data.DataColumn("Campo77", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo77)
            Me.columnCampo78 = New Global.System.Data.DataColumn("Campo78", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo78)
            Me.columnCampo79 = New Global.System.Data.DataColumn("Campo79", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo79)
            Me.columnCampo80 = New Global.System.Data.DataColumn("Campo80", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo80)
            Me.columnCampo81 = New Global.System.Data.DataColumn("Campo81", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo81)
            Me.columnCampo82 = New Global.System.Data.DataColumn("Campo82", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo82)
            Me.columnCampo83 = New Global.System.Data.DataColumn("Campo83", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo83)
            Me.columnCampo84 = New Global.System.Data.DataColumn("Campo84", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo84)
            Me.columnCampo85 = New Global.System.Data.DataColumn("Campo85", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo85)
            Me.columnCampo86 = New Global.System.Data.DataColumn("Campo86", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo86)
            Me.columnCampo87 = New Global.System.Data.DataColumn("Campo87", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo87)
            Me.columnCampo88 = New Global.System.Data.DataColumn("Campo88", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo88)
            Me.columnCampo89 = New Global.System.Data.DataColumn("Campo89", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo89)
            Me.columnCampo90 = New Global.System.Data.DataColumn("Campo90", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo90)
            Me.columnCampo91 = New Global.System.Data.DataColumn("Campo91", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo91)
            Me.columnCampo92 = New Global.System.Data.DataColumn("Campo92", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo92)
            Me.columnCampo93 = New Global.System.Data.DataColumn("Campo93", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo93)
            Me.columnCampo94 = New Global.System.Data.DataColumn("Campo94", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo94)
            Me.columnCampo95 = New Global.System.Data.DataColumn("Campo95", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo95)
            Me.columnCampo96 = New Global.System.Data.DataColumn("Campo96", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo96)
            Me.columnCampo97 = New Global.System.Data.DataColumn("Campo97", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo97)
            Me.columnCampo98 = New Global.System.Data.DataColumn("Campo98", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo98)
            Me.columnCampo99 = New Global.System.Data.DataColumn("Campo99", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo99)
            Me.columnCampo100 = New Global.System.Data.DataColumn("Campo100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampo100)
            Me.columnNMateriaPrima.Caption = "nArticulo"
            Me.columnCampo1.Caption = "Imagen1"
            Me.columnCampo1.DefaultValue = CType("", String)
            Me.columnCampo2.Caption = "Imagen2"
            Me.columnCampo2.DefaultValue = CType("", String)
            Me.columnCampo3.Caption = "Imagen3"
            Me.columnCampo3.DefaultValue = CType("", String)
            Me.columnCampo4.Caption = "Imagen4"
            Me.columnCampo4.DefaultValue = CType("", String)
            Me.columnCampo5.Caption = "Imagen5"
            Me.columnCampo5.DefaultValue = CType("", String)
            Me.columnCampo6.Caption = "Imagen6"
            Me.columnCampo6.DefaultValue = CType("", String)
            Me.columnCampo7.Caption = "Imagen7"
            Me.columnCampo7.DefaultValue = CType("", String)
            Me.columnCampo8.Caption = "Imagen8"
            Me.columnCampo8.DefaultValue = CType("", String)
            Me.columnCampo9.Caption = "Imagen9"
            Me.columnCampo9.DefaultValue = CType("", String)
            Me.columnCampo10.Caption = "Imagen10"
            Me.columnCampo10.DefaultValue = CType("", String)
            Me.columnCampo11.Caption = "Imagen9"
            Me.columnCampo11.DefaultValue = CType("", String)
            Me.columnCampo12.Caption = "Imagen8"
            Me.columnCampo12.DefaultValue = CType("", String)
            Me.columnCampo13.Caption = "Imagen7"
            Me.columnCampo13.DefaultValue = CType("", String)
            Me.columnCampo14.Caption = "Imagen6"
            Me.columnCampo14.DefaultValue = CType("", String)
            Me.columnCampo15.Caption = "Imagen5"
            Me.columnCampo15.DefaultValue = CType("", String)
            Me.columnCampo16.Caption = "Imagen4"
            Me.columnCampo16.DefaultValue = CType("", String)
            Me.columnCampo17.Caption = "Imagen3"
            Me.columnCampo17.DefaultValue = CType("", String)
            Me.columnCampo18.Caption = "Imagen2"
            Me.columnCampo18.DefaultValue = CType("", String)
            Me.columnCampo19.Caption = "Imagen1"
            Me.columnCampo19.DefaultValue = CType("", String)
            Me.columnCampo21.Caption = "Imagen2"
            Me.columnCampo21.DefaultValue = CType("", String)
            Me.columnCampo22.Caption = "Imagen2"
            Me.columnCampo22.DefaultValue = CType("", String)
            Me.columnCampo23.Caption = "Imagen2"
            Me.columnCampo23.DefaultValue = CType("", String)
            Me.columnCampo24.Caption = "Imagen2"
            Me.columnCampo24.DefaultValue = CType("", String)
            Me.columnCampo25.Caption = "Imagen2"
            Me.columnCampo25.DefaultValue = CType("", String)
            Me.columnCampo26.Caption = "Imagen2"
            Me.columnCampo26.DefaultValue = CType("", String)
            Me.columnCampo27.Caption = "Imagen2"
            Me.columnCampo27.DefaultValue = CType("", String)
            Me.columnCampo28.Caption = "Imagen2"
            Me.columnCampo28.DefaultValue = CType("", String)
            Me.columnCampo29.Caption = "Imagen2"
            Me.columnCampo29.DefaultValue = CType("", String)
            Me.columnCampo31.Caption = "Imagen3"
            Me.columnCampo31.DefaultValue = CType("", String)
            Me.columnCampo32.Caption = "Imagen3"
            Me.columnCampo32.DefaultValue = CType("", String)
            Me.columnCampo33.Caption = "Imagen3"
            Me.columnCampo33.DefaultValue = CType("", String)
            Me.columnCampo34.Caption = "Imagen3"
            Me.columnCampo34.DefaultValue = CType("", String)
            Me.columnCampo35.Caption = "Imagen3"
            Me.columnCampo35.DefaultValue = CType("", String)
            Me.columnCampo36.Caption = "Imagen3"
            Me.columnCampo36.DefaultValue = CType("", String)
            Me.columnCampo37.Caption = "Imagen3"
            Me.columnCampo37.DefaultValue = CType("", String)
            Me.columnCampo38.Caption = "Imagen3"
            Me.columnCampo38.DefaultValue = CType("", String)
            Me.columnCampo39.Caption = "Imagen3"
            Me.columnCampo39.DefaultValue = CType("", String)
            Me.columnCampo41.Caption = "Imagen4"
            Me.columnCampo41.DefaultValue = CType("", String)
            Me.columnCampo42.Caption = "Imagen4"
            Me.columnCampo42.DefaultValue = CType("", String)
            Me.columnCampo53.Caption = "Column1"
            Me.columnCampo54.Caption = "Column1"
            Me.columnCampo55.Caption = "Column1"
            Me.columnCampo56.Caption = "Column1"
            Me.columnCampo57.Caption = "Column1"
            Me.columnCampo58.Caption = "Column1"
            Me.columnCampo59.Caption = "Column1"
            Me.columnCampo60.Caption = "Column1"
            Me.columnCampo61.Caption = "Column1"
            Me.columnCampo62.Caption = "Column1"
            Me.columnCampo63.Caption = "Column1"
            Me.columnCampo64.Caption = "Column1"
            Me.columnCampo65.Caption = "Column1"
            Me.columnCampo66.Caption = "Column1"
            Me.columnCampo67.Caption = "Column1"
            Me.columnCampo68.Caption = "Column1"
            Me.columnCampo69.Caption = "Column1"
            Me.columnCampo70.Caption = "Column1"
            Me.columnCampo71.Caption = "Column1"
            Me.columnCampo72.Caption = "Column1"
            Me.columnCampo73.Caption = "Column1"
            Me.columnCampo74.Caption = "Column1"
            Me.columnCampo75.Caption = "Column1"
            Me.columnCampo76.Caption = "Column1"
            Me.columnCampo77.Caption = "Column1"
            Me.columnCampo78.Caption = "Column1"
            Me.columnCampo79.Caption = "Column1"
            Me.columnCampo80.Caption = "Column1"
            Me.columnCampo81.Caption = "Column1"
            Me.columnCampo82.Caption = "Column1"
            Me.columnCampo83.Caption = "Column1"
            Me.columnCampo84.Caption = "Column1"
            Me.columnCampo85.Caption = "Column1"
            Me.columnCampo86.Caption = "Column1"
            Me.columnCampo87.Caption = "Column1"
            Me.columnCampo88.Caption = "Column1"
            Me.columnCampo89.Caption = "Column1"
            Me.columnCampo90.Caption = "Column1"
            Me.columnCampo91.Caption = "Column1"
            Me.columnCampo92.Caption = "Column1"
            Me.columnCampo93.Caption = "Column1"
            Me.columnCampo94.Caption = "Column1"
            Me.columnCampo95.Caption = "Column1"
            Me.columnCampo96.Caption = "Column1"
            Me.columnCampo97.Caption = "Column1"
            Me.columnCampo98.Caption = "Column1"
            Me.columnCampo99.Caption = "Column1"
            Me.columnCampo100.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFTMateriasPrimasEtiquetasRow() As FTMateriasPrimasEtiquetasRow
            Return CType(Me.NewRow,FTMateriasPrimasEtiquetasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FTMateriasPrimasEtiquetasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FTMateriasPrimasEtiquetasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FTMateriasPrimasEtiquetasRowChanged(Me, New FTMateriasPrimasEtiquetasRowChangeEvent(CType(e.Row,FTMateriasPrimasEtiquetasRow), e.Action))
        End Sub
        
    End Class
    
End Class
