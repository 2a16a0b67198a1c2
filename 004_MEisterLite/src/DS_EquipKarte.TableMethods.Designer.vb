Option Strict Off
Option Explicit On

Partial Public Class DS_EquipKarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DS_EquipKarteDataTable
        Inherits Global.System.Data.TypedTableBase(Of DS_EquipKarteRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column管理コード = New Global.System.Data.DataColumn("管理コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理コード)
            Me.column親管理コード = New Global.System.Data.DataColumn("親管理コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column親管理コード)
            Me.columnSPD商品コード = New Global.System.Data.DataColumn("SPD商品コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPD商品コード)
            Me.columnJANコード = New Global.System.Data.DataColumn("JANコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJANコード)
            Me.column医療用承認番号 = New Global.System.Data.DataColumn("医療用承認番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column医療用承認番号)
            Me.column院内備品No = New Global.System.Data.DataColumn("院内備品No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column院内備品No)
            Me.column機器名称 = New Global.System.Data.DataColumn("機器名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column機器名称)
            Me.columnカテゴリコード = New Global.System.Data.DataColumn("カテゴリコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカテゴリコード)
            Me.columnカテゴリ名 = New Global.System.Data.DataColumn("カテゴリ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカテゴリ名)
            Me.columnサブカテゴリコード1 = New Global.System.Data.DataColumn("サブカテゴリコード1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサブカテゴリコード1)
            Me.columnサブカテゴリ名1 = New Global.System.Data.DataColumn("サブカテゴリ名1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサブカテゴリ名1)
            Me.columnサブカテゴリコード2 = New Global.System.Data.DataColumn("サブカテゴリコード2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサブカテゴリコード2)
            Me.columnサブカテゴリ名2 = New Global.System.Data.DataColumn("サブカテゴリ名2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサブカテゴリ名2)
            Me.column型式コード = New Global.System.Data.DataColumn("型式コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column型式コード)
            Me.column型式名 = New Global.System.Data.DataColumn("型式名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column型式名)
            Me.column型式内連番 = New Global.System.Data.DataColumn("型式内連番", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column型式内連番)
            Me.column製造番号 = New Global.System.Data.DataColumn("製造番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column製造番号)
            Me.column仕入先コード = New Global.System.Data.DataColumn("仕入先コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column仕入先コード)
            Me.column仕入先名 = New Global.System.Data.DataColumn("仕入先名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column仕入先名)
            Me.column仕入先カナ名 = New Global.System.Data.DataColumn("仕入先カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column仕入先カナ名)
            Me.columnメーカコード = New Global.System.Data.DataColumn("メーカコード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメーカコード)
            Me.columnメーカ名 = New Global.System.Data.DataColumn("メーカ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnメーカ名)
            Me.columnカナメーカ名 = New Global.System.Data.DataColumn("カナメーカ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカナメーカ名)
            Me.column購入価格 = New Global.System.Data.DataColumn("購入価格", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入価格)
            Me.column定価 = New Global.System.Data.DataColumn("定価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column定価)
            Me.column購入年月日 = New Global.System.Data.DataColumn("購入年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入年月日)
            Me.column購入者 = New Global.System.Data.DataColumn("購入者", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入者)
            Me.column購入依頼書存在フラグ = New Global.System.Data.DataColumn("購入依頼書存在フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入依頼書存在フラグ)
            Me.column購入依頼年月日 = New Global.System.Data.DataColumn("購入依頼年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入依頼年月日)
            Me.column購入依頼No = New Global.System.Data.DataColumn("購入依頼No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column購入依頼No)
            Me.column稟議書存在フラグ = New Global.System.Data.DataColumn("稟議書存在フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column稟議書存在フラグ)
            Me.column稟議書年月日 = New Global.System.Data.DataColumn("稟議書年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column稟議書年月日)
            Me.column稟議書No = New Global.System.Data.DataColumn("稟議書No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column稟議書No)
            Me.column廃棄年月日 = New Global.System.Data.DataColumn("廃棄年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column廃棄年月日)
            Me.columnマニフェスト存在フラグ = New Global.System.Data.DataColumn("マニフェスト存在フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnマニフェスト存在フラグ)
            Me.columnマニフェストNo = New Global.System.Data.DataColumn("マニフェストNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnマニフェストNo)
            Me.column年間保守契約有無 = New Global.System.Data.DataColumn("年間保守契約有無", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column年間保守契約有無)
            Me.column年間保守費用 = New Global.System.Data.DataColumn("年間保守費用", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column年間保守費用)
            Me.column管理部署コード = New Global.System.Data.DataColumn("管理部署コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理部署コード)
            Me.column管理部署名 = New Global.System.Data.DataColumn("管理部署名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column管理部署名)
            Me.column配備部署コード = New Global.System.Data.DataColumn("配備部署コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column配備部署コード)
            Me.column配備部署名 = New Global.System.Data.DataColumn("配備部署名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column配備部署名)
            Me.column診療科コード = New Global.System.Data.DataColumn("診療科コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column診療科コード)
            Me.column診療科名 = New Global.System.Data.DataColumn("診療科名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column診療科名)
            Me.columnクラス分類コード = New Global.System.Data.DataColumn("クラス分類コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnクラス分類コード)
            Me.columnクラス分類名 = New Global.System.Data.DataColumn("クラス分類名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnクラス分類名)
            Me.column特定保守管理区分コード = New Global.System.Data.DataColumn("特定保守管理区分コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定保守管理区分コード)
            Me.column特定保守管理区分名 = New Global.System.Data.DataColumn("特定保守管理区分名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定保守管理区分名)
            Me.column品目分類コード = New Global.System.Data.DataColumn("品目分類コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column品目分類コード)
            Me.column品目分類名 = New Global.System.Data.DataColumn("品目分類名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column品目分類名)
            Me.column電気容量 = New Global.System.Data.DataColumn("電気容量", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column電気容量)
            Me.column耐用年数 = New Global.System.Data.DataColumn("耐用年数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column耐用年数)
            Me.columnステータスコード = New Global.System.Data.DataColumn("ステータスコード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnステータスコード)
            Me.columnステータス = New Global.System.Data.DataColumn("ステータス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnステータス)
            Me.columnステータス開始日 = New Global.System.Data.DataColumn("ステータス開始日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnステータス開始日)
            Me.column運転時間 = New Global.System.Data.DataColumn("運転時間", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column運転時間)
            Me.column運転時間単位コード = New Global.System.Data.DataColumn("運転時間単位コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column運転時間単位コード)
            Me.column運転時間単位 = New Global.System.Data.DataColumn("運転時間単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column運転時間単位)
            Me.columnn時間運転毎点検 = New Global.System.Data.DataColumn("n時間運転毎点検", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn時間運転毎点検)
            Me.columnnヶ月毎点検 = New Global.System.Data.DataColumn("nヶ月毎点検", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnヶ月毎点検)
            Me.column機器画像パス = New Global.System.Data.DataColumn("機器画像パス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column機器画像パス)
            Me.column機器画像 = New Global.System.Data.DataColumn("機器画像", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column機器画像)
            Me.columnカタログコード = New Global.System.Data.DataColumn("カタログコード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログコード)
            Me.columnカタログ名称 = New Global.System.Data.DataColumn("カタログ名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ名称)
            Me.columnカタログ_型式コード = New Global.System.Data.DataColumn("カタログ_型式コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_型式コード)
            Me.columnカタログ_型式名 = New Global.System.Data.DataColumn("カタログ_型式名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_型式名)
            Me.columnカタログ_仕入先コード = New Global.System.Data.DataColumn("カタログ_仕入先コード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_仕入先コード)
            Me.columnカタログ_仕入先名 = New Global.System.Data.DataColumn("カタログ_仕入先名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_仕入先名)
            Me.columnカタログ_仕入先カナ名 = New Global.System.Data.DataColumn("カタログ_仕入先カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_仕入先カナ名)
            Me.columnカタログ_メーカコード = New Global.System.Data.DataColumn("カタログ_メーカコード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_メーカコード)
            Me.columnカタログ_メーカ名 = New Global.System.Data.DataColumn("カタログ_メーカ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_メーカ名)
            Me.columnカタログ_カナメーカ名 = New Global.System.Data.DataColumn("カタログ_カナメーカ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_カナメーカ名)
            Me.columnカタログ_機器画像パス = New Global.System.Data.DataColumn("カタログ_機器画像パス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカタログ_機器画像パス)
            Me.column登録年月日 = New Global.System.Data.DataColumn("登録年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column登録年月日)
            Me.column登録ユーザコード = New Global.System.Data.DataColumn("登録ユーザコード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column登録ユーザコード)
            Me.column登録ユーザ名 = New Global.System.Data.DataColumn("登録ユーザ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column登録ユーザ名)
            Me.column登録ログイン名 = New Global.System.Data.DataColumn("登録ログイン名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column登録ログイン名)
            Me.column備考 = New Global.System.Data.DataColumn("備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column備考)
            Me.column資産区分コード = New Global.System.Data.DataColumn("資産区分コード", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column資産区分コード)
            Me.column資産区分名称 = New Global.System.Data.DataColumn("資産区分名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column資産区分名称)
            Me.column管理コード.AllowDBNull = false
            Me.ExtendedProperties.Add("Generator_TablePropName", "_DS_EquipKarte")
            Me.ExtendedProperties.Add("Generator_UserTableName", "DS_EquipKarte")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDS_EquipKarteRow() As DS_EquipKarteRow
            Return CType(Me.NewRow,DS_EquipKarteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DS_EquipKarteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DS_EquipKarteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DS_EquipKarteRowChanged(Me, New DS_EquipKarteRowChangeEvent(CType(e.Row,DS_EquipKarteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DS_EquipKarteRowChanging(Me, New DS_EquipKarteRowChangeEvent(CType(e.Row,DS_EquipKarteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DS_EquipKarteRowDeleted(Me, New DS_EquipKarteRowChangeEvent(CType(e.Row,DS_EquipKarteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DS_EquipKarteRowDeleting(Me, New DS_EquipKarteRowChangeEvent(CType(e.Row,DS_EquipKarteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDS_EquipKarteRow(ByVal row As DS_EquipKarteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_EquipKarte = New DS_EquipKarte()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DS_EquipKarteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DS_EquipKarteRow
        Inherits Global.System.Data.DataRow
        
        Private tableDS_EquipKarte As DS_EquipKarteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDS_EquipKarte = CType(Me.Table,DS_EquipKarteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 管理コード() As String
            Get
                Return CType(Me(Me.tableDS_EquipKarte.管理コードColumn),String)
            End Get
            Set
                Me(Me.tableDS_EquipKarte.管理コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 親管理コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.親管理コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '親管理コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.親管理コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SPD商品コード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.SPD商品コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'SPD商品コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.SPD商品コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JANコード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.JANコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'JANコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.JANコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医療用承認番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.医療用承認番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '医療用承認番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.医療用承認番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 院内備品No() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.院内備品NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '院内備品No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.院内備品NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機器名称() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.機器名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 '機器名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.機器名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カテゴリコード() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カテゴリコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カテゴリコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カテゴリコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property カテゴリ名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.カテゴリ名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'カテゴリ名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.カテゴリ名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サブカテゴリコード1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDS_EquipKarte.サブカテゴリコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DS_EquipKarte' にある列 'サブカテゴリコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDS_EquipKarte.サブカテゴリコード1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
