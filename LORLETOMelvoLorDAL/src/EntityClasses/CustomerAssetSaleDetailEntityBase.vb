Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'CustomerAssetSaleDetail'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerAssetSaleDetailEntityBase
		Inherits CommonEntityBase

		Private WithEvents _asset As AssetEntity
		Private _alwaysFetchAsset As Boolean, _alreadyFetchedAsset As Boolean, _assetReturnsNewIfNotFound As Boolean
		Private WithEvents _customerAssetSale As CustomerAssetSaleEntity
		Private _alwaysFetchCustomerAssetSale As Boolean, _alreadyFetchedCustomerAssetSale As Boolean, _customerAssetSaleReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' All names of fields mapped onto a relation. Usable for in combination with IRelationPredicateBucket instances.
		''' </summary>
		Public NotInheritable Class MemberNames
			''' <remarks/>
			Public Shared ReadOnly Asset As String = "Asset"
			''' <remarks/> 
			Public Shared ReadOnly CustomerAssetSale As String = "CustomerAssetSale"

			Private Sub New()
			End Sub
		End Class

#Region "Class Constructor"
		''' <summary>
		''' Initializes the class members
		''' </summary>
		Shared Sub New()
			' Runs once per type, before first use, so the shared dictionaries exist before any
			' instance or static accessor reads them.
			SetupCustomPropertyHashtables()
		End Sub 'New

#End Region

#Region "Class Property Declarations"
		''' <summary>
		''' The relations object holding all relations of this entity with other entity classes.
		''' </summary>
		Public Shared ReadOnly Property Relations() As CustomerAssetSaleDetailRelations
			Get
				' A new relations object is built on every call.
				Return New CustomerAssetSaleDetailRelations()
			End Get
		End Property

		''' <summary>
		''' The custom properties for this entity type.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>
		''' Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Asset' for this entity.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
			Get
				' The first entity type is the same CustomerAssetSaleDetailEntity that
				' LLBLGenProEntityTypeValue returns. The relation is the first entry
				' GetRelationsForField gives for "Asset", so that name must stay in step with the
				' Select Case there.
				Return New PrefetchPathElement(New AssetCollection(), CType(GetRelationsForField("Asset")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleDetailEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerAssetSale' for this entity.
		''' </summary>
		Public Shared ReadOnly Property PrefetchPathCustomerAssetSale() As IPrefetchPathElement
			Get
				' Takes element (0) from GetRelationsForField("CustomerAssetSale"). If the name
				' does not match a case there, the collection is empty and indexing it throws.
				Return New PrefetchPathElement(New CustomerAssetSaleCollection(), CType(GetRelationsForField("CustomerAssetSale")(0), IEntityRelation), CInt(EntityType.CustomerAssetSaleDetailEntity), CInt(EntityType.CustomerAssetSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSale", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>
		''' Returns the full name for this entity.
		''' </summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "CustomerAssetSaleDetailEntity"
			End Get
		End Property

		''' <summary>
		''' The custom properties for the type of this entity instance.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>
		''' The custom properties for the fields of this entity type.
		''' </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' The custom properties for the fields of the type of this entity instance.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>
		''' The CntId property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' Read-only here. No setter is exposed on this class.
				Return CInt(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>
		''' The StrCustomerAssetSaleId property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property StrCustomerAssetSaleId() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId), value, True)
			End Set
		End Property

		''' <summary>
		''' The IntLineNo property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property IntLineNo() As System.Int32
			Get
				Return CInt(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.IntLineNo), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.IntLineNo), value, True)
			End Set
		End Property

		''' <summary>
		''' The IntSort property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CInt(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.IntSort), True))
			End Get
			Set(ByVal value As System.Int32)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.IntSort), value, True)
			End Set
		End Property

		''' <summary>
		''' The StrAssetId property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property StrAssetId() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrAssetId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrAssetId), value, True)
			End Set
		End Property

		''' <summary>
		''' The StrUnitAbbreviation property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property StrUnitAbbreviation() As System.String
			Get
				Return CStr(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrUnitAbbreviation), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.StrUnitAbbreviation), value, True)
			End Set
		End Property

		''' <summary>
		''' The DecQty property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property DecQty() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecQty), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecQty), value, True)
			End Set
		End Property

		''' <summary>
		''' The DecSalesPrice property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property DecSalesPrice() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecSalesPrice), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecSalesPrice), value, True)
			End Set
		End Property

		''' <summary>
		''' The DecCostPrice property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property DecCostPrice() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecCostPrice), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecCostPrice), value, True)
			End Set
		End Property

		''' <summary>
		''' The DecDiscount property of the Entity CustomerAssetSaleDetail
		''' </summary>
		Public Overridable Property DecDiscount() As System.Double
			Get
				Return CDbl(GetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecDiscount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(CustomerAssetSaleDetailFieldIndex.DecDiscount), value, True)
			End Set
		End Property

		''' <summary>
		''' Returns the related Asset, and will do an on-demand fetch if not yet populated. Will return a new, empty entity if no related entity is available, and no fetch is possible
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Asset() As AssetEntity
			Get
				Return GetSingleAsset(False)
			End Get
			Set(ByVal value As AssetEntity)
				' While deserializing, the link is wired directly. The related entity may not be
				' complete yet, so it is not asked to do its side of the sync.
				If Me.IsDeserializing Then
					SetupSyncAsset(value)
				Else
					If value Is Nothing Then
						If _asset IsNot Nothing Then
							' Clearing goes through the old asset's UnsetRelatedEntity so both
							' sides of the link are dropped together. If no asset is held,
							' assigning Nothing does nothing.
							_asset.UnsetRelatedEntity(Me, "CustomerAssetSaleDetail")
						End If
					Else
						' Assigning the asset already held does nothing. Otherwise the new asset
						' is asked to link this line, which comes back into SetRelatedEntity and
						' SetupSyncAsset here.
						If _asset IsNot value Then
							value.SetRelatedEntity(Me, "CustomerAssetSaleDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Property to control the GetSingle routine which fetches related entities. if set to true, it will always go to the db, regardless whether the session has the related entity.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAsset() As Boolean
			Get
				Return _alwaysFetchAsset
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchAsset = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAsset() As Boolean
			Get
				Return _alreadyFetchedAsset
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False also drops the cached asset, so the next
				' read of Asset goes back to the database.
				If _alreadyFetchedAsset AndAlso _
					Not value Then
					_asset = Nothing
				End If
				_alreadyFetchedAsset = value
			End Set
		End Property

		''' <summary>Gets / sets a sticky property which allows the user of the API to specify the behavior of Asset when Asset is read from the database using a Fetch() variant. If set to true,
		''' and the entity with the PK as specified in the field values of the owning entity isn't found, a new Asset entity with the PK fields set to the values of the owning entity field values
		''' will be returned, otherwise null will be assigned to the Asset property. This makes it possible to refetch the a-typed Asset and test if it was found in the persistent storage or not.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AssetReturnsNewIfNotFound() As Boolean
			Get
				Return _assetReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_assetReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>
		''' Returns the related CustomerAssetSale, and will do an on-demand fetch if not yet populated. Will return a new, empty entity if no related entity is available, and no fetch is possible
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property CustomerAssetSale() As CustomerAssetSaleEntity
			Get
				Return GetSingleCustomerAssetSale(False)
			End Get
			Set(ByVal value As CustomerAssetSaleEntity)
				' While deserializing, the header is wired directly without asking it to sync
				' back.
				If Me.IsDeserializing Then
					SetupSyncCustomerAssetSale(value)
				Else
					If value Is Nothing Then
						If _customerAssetSale IsNot Nothing Then
							' Clearing is routed through the old header so both ends drop the
							' link.
							_customerAssetSale.UnsetRelatedEntity(Me, "CustomerAssetSaleDetail")
						End If
					Else
						' Re-assigning the current header does nothing. A different one is asked
						' to link this line, which calls back into SetRelatedEntity here.
						If _customerAssetSale IsNot value Then
							value.SetRelatedEntity(Me, "CustomerAssetSaleDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Property to control the GetSingle routine which fetches related entities. if set to true, it will always go to the db, regardless whether the session has the related entity.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerAssetSale = value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedCustomerAssetSale
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached header, so the next read
				' refetches it.
				If _alreadyFetchedCustomerAssetSale AndAlso _
					Not value Then
					_customerAssetSale = Nothing
				End If
				_alreadyFetchedCustomerAssetSale = value
			End Set
		End Property

		''' <summary>Gets / sets a sticky property which allows the user of the API to specify the behavior of CustomerAssetSale when CustomerAssetSale is read from the database using a Fetch() variant. If set to true,
		''' and the entity with the PK as specified in the field values of the owning entity isn't found, a new CustomerAssetSale entity with the PK fields set to the values of the owning entity field values
		''' will be returned, otherwise null will be assigned to the CustomerAssetSale property. This makes it possible to refetch the a-typed CustomerAssetSale and test if it was found in the persistent storage or not.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CustomerAssetSaleReturnsNewIfNotFound() As Boolean
			Get
				Return _customerAssetSaleReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_customerAssetSaleReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>
		''' Returns the InheritanceHierarchyType of the entity this instance belongs to.
		''' </summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>
		''' Returns whether this entity is a subtype in an inheritance hierarchy.
		''' </summary>
		<XmlIgnore()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Returns the EntityType value for this entity.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.CustomerAssetSaleDetailEntity)
			End Get
		End Property

#End Region

#Region "Class Member Declarations"

#End Region

#Region "Constructors"
		''' <summary>
		''' Default constructor. 
		''' </summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' Constructor which initializes the entity with the passed PK values.
		''' </summary>
		''' <exception cref="ORMQueryExecutionException">When the fetch fails due to a DB related problem</exception>
		Public Sub New(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32)
			Me.InitClassFetch(strCustomerAssetSaleId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>
		''' Constructor which initializes the entity with the passed PK values.
		''' </summary>
		''' <exception cref="ORMQueryExecutionException">When the fetch fails due to a DB related problem</exception>
		Public Sub New(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerAssetSaleId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' Constructor which initializes the entity with the passed PK values.
		''' </summary>
		''' <param name="validator">The custom validator object for this CustomerAssetSaleDetailEntity</param>
		Public Sub New(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerAssetSaleId, intLineNo, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected constructor for deserialization.
		''' </summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._asset = CType(info.GetValue("_asset", GetType(AssetEntity)), AssetEntity)
			If Not Me._asset Is Nothing Then
				' The AfterSave handler is attached again to the restored asset.
				AddHandler Me._asset.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._assetReturnsNewIfNotFound = info.GetBoolean("_assetReturnsNewIfNotFound")
			Me._alwaysFetchAsset = info.GetBoolean("_alwaysFetchAsset")
			Me._alreadyFetchedAsset = info.GetBoolean("_alreadyFetchedAsset")

			Me._customerAssetSale = CType(info.GetValue("_customerAssetSale", GetType(CustomerAssetSaleEntity)), CustomerAssetSaleEntity)
			If Not Me._customerAssetSale Is Nothing Then
				' The AfterSave handler is attached again to the restored header.
				AddHandler Me._customerAssetSale.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerAssetSaleReturnsNewIfNotFound = info.GetBoolean("_customerAssetSaleReturnsNewIfNotFound")
			Me._alwaysFetchCustomerAssetSale = info.GetBoolean("_alwaysFetchCustomerAssetSale")
			Me._alreadyFetchedCustomerAssetSale = info.GetBoolean("_alreadyFetchedCustomerAssetSale")

			' Runs after every member is restored, so the fixup sees the related entities and
			' flags.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AfterFixup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End Region

#Region "Private Methods"
		''' <summary>
		''' Called when a foreign key field changes value. The matching related entity no longer
		''' fits the key, so it is detached and marked unfetched and the next read loads the one for
		''' the new key.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId
					' True, False: the old header is told to drop this line, but the foreign key
					' field is not reset because it already holds the new value.
					DesetupSyncCustomerAssetSale(True, False)
					_alreadyFetchedCustomerAssetSale = False
				Case CustomerAssetSaleDetailFieldIndex.StrAssetId
					' Same for the asset: signal the old asset and keep the StrAssetId just set.
					DesetupSyncAsset(True, False)
					_alreadyFetchedAsset = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider

			Return InheritanceInfoProviderSingleton.GetInstance()

		End Function

		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, a related entity counts as fetched only if the XML carried it. An
			' absent one is loaded lazily on first read.
			_alreadyFetchedAsset = Not(_asset Is Nothing)
			_alreadyFetchedCustomerAssetSale = Not(_customerAssetSale Is Nothing)
		End Sub

		Public Overloads Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return CustomerAssetSaleDetailEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>
		''' An unknown field name returns an empty collection rather than throwing.
		''' </summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Asset"
					toReturn.Add(Relations.AssetEntityUsingStrAssetId)
				Case "CustomerAssetSale"
					toReturn.Add(Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId)
			End Select
			Return toReturn
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START GetRelations
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Initerhits the GetObjectData from CommonEntityBase. </summary>
		''' <param name="info">Serialization info</param>
		''' <param name="context">Streaming context</param>
		<System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toSerialize As IEntity = Nothing
			Dim collectionToSerialize As IEntityCollection = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START InitialCollectionSerialization


			' __LLBLGENPRO_USER_CODE_REGION_END
			toSerialize = Nothing

			' __LLBLGENPRO_USER_CODE_REGION_START InitialSerialization

			' __LLBLGENPRO_USER_CODE_REGION_END
			toSerialize = Nothing
			' An entity marked for deletion writes Nothing for its asset, so the related entity is
			' not carried along. The flags are still written.
			If Not MarkedForDeletion Then
				toSerialize = Me._asset
			End If
			' Each key must match what the deserialization constructor reads.
			info.AddValue("_asset", toSerialize)
			info.AddValue("_assetReturnsNewIfNotFound", Me._assetReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchAsset", Me._alwaysFetchAsset)
			info.AddValue("_alreadyFetchedAsset", Me._alreadyFetchedAsset)
			toSerialize = Nothing
			' Same rule for the header: a line marked for deletion serializes without it.
			If Not MarkedForDeletion Then
				toSerialize = Me._customerAssetSale
			End If
			info.AddValue("_customerAssetSale", toSerialize)
			info.AddValue("_customerAssetSaleReturnsNewIfNotFound", Me._customerAssetSaleReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomerAssetSale", Me._alwaysFetchCustomerAssetSale)
			info.AddValue("_alreadyFetchedCustomerAssetSale", Me._alreadyFetchedCustomerAssetSale)

			' __LLBLGENPRO_USER_CODE_REGION_START AdditionalValuesSerialization

			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		<System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Asset"
					' The flag is set before the assignment because SetupSyncAsset passes
					' _alreadyFetchedAsset on to PerformSetupSyncRelatedEntity. Set afterwards,
					' the link would be wired as not fetched.
					_alreadyFetchedAsset = True
					Me.Asset = CType(entity, AssetEntity)
				Case "CustomerAssetSale"
					' Set first for the same reason: SetupSyncCustomerAssetSale hands this flag to
					' the sync setup.
					_alreadyFetchedCustomerAssetSale = True
					Me.CustomerAssetSale = CType(entity, CustomerAssetSaleEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to NULL, or removes the entity from the related entity collection, if that is a collection.</summary>
		<System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Asset"
					SetupSyncAsset(relatedEntity)
				Case "CustomerAssetSale"
					SetupSyncCustomerAssetSale(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Unsets the related entity property or removes the entity from the related entity collection, if that is a collection. Will also set the foreign keys of the 
		''' unset entity to null (when signalRelatedEntityManyToOne = true), or will leave them when set to false</summary>
		<System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Called by the related entity itself, so it is not signalled back (False). The
			' foreign key fields are reset (True). Unknown field names are ignored.
			Select Case fieldName
				Case "Asset"
					DesetupSyncAsset(False, True)
				Case "CustomerAssetSale"
					DesetupSyncCustomerAssetSale(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a List of all entities this entity currently depends on.</summary>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' Always returns an empty list for this entity.
			Dim toReturn As System.Collections.Generic.List(Of IEntity) = New System.Collections.Generic.List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a List of all entities that depend on this entity.</summary>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			Dim toReturn As System.Collections.Generic.List(Of IEntity) = New System.Collections.Generic.List(Of IEntity)()
			If Not Me._asset Is Nothing Then
				toReturn.Add(Me._asset)
			End If
			If Not Me._customerAssetSale Is Nothing Then
				toReturn.Add(Me._customerAssetSale)
			End If

			Return toReturn

		End Function

		''' <summary>Gets a List of all EntityCollections this entity contains.</summary>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection)
			Dim toReturn As System.Collections.Generic.List(Of IEntityCollection) = New System.Collections.Generic.List(Of IEntityCollection)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn

		End Function
#End Region

#Region "Custom Methods"

		''' <summary>Retrieves the entity using a PrefetchPath, if one is specified.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32) As Boolean
			Return FetchUsingPK(strCustomerAssetSaleId, intLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PrefetchPath, if one is specified.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strCustomerAssetSaleId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PrefetchPath, if one is specified.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strCustomerAssetSaleId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a PrefetchPath, if one is specified.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCustomerAssetSaleId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Will fetch the entity from the persistent storage. </summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current key property values, so after editing StrCustomerAssetSaleId or
			' IntLineNo this loads a different row.
			Return Fetch(Me.StrCustomerAssetSaleId, Me.IntLineNo, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Check if the original value object of the fieldIndex'th field is NULL.</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerAssetSaleDetailFieldIndex) As Boolean
			' Reads the field's original value, the one from the last fetch, not any later edit.
			Return MyBase.Fields(fieldIndex).IsNull
		End Function


		''' <summary>Check if the current value object of the fieldIndex'th field is NULL.</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerAssetSaleDetailFieldIndex) As Boolean
			' Unlike TestOriginalFieldValueForNull, this checks the value as currently set.
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Returns a List(of IEntityRelation) with the relations this entity has.</summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			Return New CustomerAssetSaleDetailRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves in a single call the related entity(ies) having a 1:1 relation or an m:1 relation to the current entity's PK or FK fields.<br/><br/>
		''' <br/><b>Note:</b> Only use if you in the retrieval need to pass ExcludeIncludeFieldsList and/ or ContextToUse.</summary>
		''' <returns>AssetEntity instance</returns>
		Public Overridable Function GetSingleAsset() As AssetEntity
			Return GetSingleAsset(False)
		End Function

		''' <summary>Retrieves in a single call the related entity(ies) having a 1:1 relation or an m:1 relation to the current entity's PK or FK fields.<br/><br/>
		''' <br/><b>Note:</b> Only use if you in the retrieval need to pass ExcludeIncludeFieldsList and/ or ContextToUse.</summary>
		''' <returns>AssetEntity instance</returns>
		Public Overridable Function GetSingleAsset(ByVal forceFetch As Boolean) As AssetEntity
			' The fetch runs only when not yet fetched, when forceFetch is passed, or when
			' AlwaysFetchAsset is set. It never runs while this entity is being serialized or
			' deserialized or is in design mode, so writing or reading the object graph and
			' designer use never touch the database.
			If (Not _alreadyFetchedAsset Or forceFetch Or _alwaysFetchAsset) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When lazy loading is ruled out for this relation, no query is made below,
				' success stays False, and the branch at the ReturnsNewIfNotFound check decides
				' what the property holds.
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(CustomerAssetSaleDetailEntity.Relations.AssetEntityUsingStrAssetId)
				' A fresh instance is made on every pass. If the fetch fails it may still become
				' the returned placeholder, with no row behind it.
				Dim newEntity As AssetEntity = New AssetEntity()
				' The candidate is enlisted so its fetch runs inside this entity's transaction. It
				' is removed again further down if nothing was loaded.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim success As Boolean = False
				If shouldProcess Then
					' The lookup uses the current StrAssetId value, so an edited foreign key loads
					' the asset that matches the new value.
					success = newEntity.FetchUsingPK(Me.StrAssetId)
				End If
				If success Then
					If Not ActiveContext Is Nothing Then
						' With an active context, the context's instance for the same key replaces
						' the fresh one, so a context holds only one object per asset row.
						newEntity = CType(ActiveContext.Get(newEntity), AssetEntity)
					End If
					Asset = newEntity
				Else
					If _assetReturnsNewIfNotFound Then
						' If lazy loading was skipped, an asset already held is kept. The empty
						' placeholder is only assigned when there is none.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._asset Is Nothing) Then
							Asset = newEntity
						End If
					Else
						' With AssetReturnsNewIfNotFound off, a miss clears the link and the
						' property returns Nothing.
						Asset = Nothing
					End If
				End If
				' The flag follows the outcome, not the attempt. After a miss, even with a
				' placeholder assigned, the next read tries the database again.
				_alreadyFetchedAsset = success

				' Only a placeholder that loaded nothing is taken out of the transaction. A
				' fetched asset stays enlisted.
				If Me.ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _asset

		End Function

		''' <summary>Retrieves in a single call the related entity(ies) having a 1:1 relation or an m:1 relation to the current entity's PK or FK fields.<br/><br/>
		''' <br/><b>Note:</b> Only use if you in the retrieval need to pass ExcludeIncludeFieldsList and/ or ContextToUse.</summary>
		''' <returns>CustomerAssetSaleEntity instance</returns>
		Public Overridable Function GetSingleCustomerAssetSale() As CustomerAssetSaleEntity
			Return GetSingleCustomerAssetSale(False)
		End Function

		''' <summary>Retrieves in a single call the related entity(ies) having a 1:1 relation or an m:1 relation to the current entity's PK or FK fields.<br/><br/>
		''' <br/><b>Note:</b> Only use if you in the retrieval need to pass ExcludeIncludeFieldsList and/ or ContextToUse.</summary>
		''' <returns>CustomerAssetSaleEntity instance</returns>
		Public Overridable Function GetSingleCustomerAssetSale(ByVal forceFetch As Boolean) As CustomerAssetSaleEntity
			' Same rules as GetSingleAsset: fetch when not yet fetched, when forced, or when
			' always-fetch is on, and never during serialization, deserialization or design mode.
			If (Not _alreadyFetchedCustomerAssetSale Or forceFetch Or _alwaysFetchCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim shouldProcess As Boolean = CheckIfLazyLoadingShouldOccur(CustomerAssetSaleDetailEntity.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId)
				Dim newEntity As CustomerAssetSaleEntity = New CustomerAssetSaleEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim success As Boolean = False
				If shouldProcess Then
					' The header is looked up by the current StrCustomerAssetSaleId, so changing
					' that field and reading again loads the other sale.
					success = newEntity.FetchUsingPK(Me.StrCustomerAssetSaleId)
				End If
				If success Then
					If Not ActiveContext Is Nothing Then
						newEntity = CType(ActiveContext.Get(newEntity), CustomerAssetSaleEntity)
					End If
					CustomerAssetSale = newEntity
				Else
					If _customerAssetSaleReturnsNewIfNotFound Then
						' When lazy loading was skipped, an existing header reference is kept
						' rather than replaced by an empty placeholder.
						If shouldProcess OrElse (Not shouldProcess AndAlso Me._customerAssetSale Is Nothing) Then
							CustomerAssetSale = newEntity
						End If
					Else
						CustomerAssetSale = Nothing
					End If
				End If
				' Set from the outcome, so a missed header is retried on the next read.
				_alreadyFetchedCustomerAssetSale = success

				' Removes the unused placeholder from the transaction. Only a successfully fetched
				' header stays enlisted.
				If Me.ParticipatesInTransaction AndAlso Not success Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _customerAssetSale

		End Function

		''' <summary>
		''' Hands the current context to the loaded asset and header so later fetches through them
		''' use the same context.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._asset Is Nothing Then
				Me._asset.ActiveContext = MyBase.ActiveContext
			End If
			If Not Me._customerAssetSale Is Nothing Then
				Me._customerAssetSale.ActiveContext = MyBase.ActiveContext
			End If

			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContext
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


#End Region

#Region "Custom  Private fields Insert/Update"

		''' <summary>
		''' The DAO receives this entity's transaction, so the insert commits or rolls back with it.
		''' </summary>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerAssetSaleDetailDAO = CType(CreateDAOInstance(), CustomerAssetSaleDetailDAO)

			' __LLBLGENPRO_USER_CODE_REGION_START InsertMethod1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerAssetSaleDetailDAO = CType(CreateDAOInstance(), CustomerAssetSaleDetailDAO)

			' __LLBLGENPRO_USER_CODE_REGION_START UpdateMethod1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>
		''' The restriction is passed to the DAO with the fields, so the update applies only when
		''' the predicate holds.
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerAssetSaleDetailDAO = CType(CreateDAOInstance(), CustomerAssetSaleDetailDAO)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateMethod2
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function
#End Region 

#Region "Included Code"

#End Region

#Region "Class Helper functionality"
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			' Fields must exist before InitClassMembers runs. The entity starts as new, so a save
			' inserts it.
			Me.Fields = Me.CreateFields()
			Me.IsNew = True

			Me.Validator = validatorToUse

			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>
		''' Create the IEntityFields object for this CustomerAssetSaleDetailEntity, using the FieldInfoProvider object in this instance.
		''' </summary>
		''' <returns>Ready to use IEntityFields object.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerAssetSaleDetailEntity)
		End Function

		''' <summary>
		''' Creates a new Transaction object using the connection String and information passed in.
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Ready to use Transaction object</returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates the ITypeDefaultValue object this Entity instance will use to determine if a value for a field is the TypeDefault value. 
		''' </summary>
		''' <returns>Instance of type implementing ITypeDefaultValue to offload the IsTypeDefault() methods of IEntity, and optionally change them</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Both keys are always present. Their values are Nothing when the related entity is not
		''' loaded.
		''' </summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Asset", _asset)
			toReturn.Add("CustomerAssetSale", _customerAssetSale)

			Return toReturn
		End Function

		Protected Overridable Sub InitClassFetch(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			Me.Validator = validator
			' The members are reset before Fields exists and before the fetch, so a prefetch path
			' can fill the related entities without being overwritten.
			InitClassMembers()

			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim wasSuccesful As Boolean = Fetch(strCustomerAssetSaleId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			' If no row matched, the entity counts as new but keeps the key values written by
			' Fetch, so a later save inserts a row with that key.
			Me.IsNew = Not(wasSuccesful)

			OnInitialized()
		End Sub


		''' <summary>
		''' Initializes the members of this entity to their default values
		''' </summary>
		Private Sub InitClassMembers()

			' other initializers for members
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			' asset/ _asset initialization
			Me._asset = Nothing
			' Defaults to True, so reading Asset for a missing row returns a new empty AssetEntity
			' rather than Nothing.
			Me._assetReturnsNewIfNotFound = True
			Me._alwaysFetchAsset = False
			Me._alreadyFetchedAsset = False
			' customerAssetSale/ _customerAssetSale initialization
			Me._customerAssetSale = Nothing
			' Defaults to True: a missing header gives an empty CustomerAssetSaleEntity instead of
			' Nothing.
			Me._customerAssetSaleReturnsNewIfNotFound = True
			Me._alwaysFetchCustomerAssetSale = False
			Me._alreadyFetchedCustomerAssetSale = False

			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClass
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Each field gets its own empty dictionary. The type itself gets an empty one too, so
		''' lookups by these field names find an entry instead of a missing key.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCustomerAssetSaleId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrAssetId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecSalesPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecDiscount", fieldHashtable)
		End Sub

		Private Sub DesetupSyncAsset(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Removes the property-change handler from the old asset and, when asked, signals it
			' and resets StrAssetId. Safe to call when no asset is held.
			Me.PerformDesetupSyncRelatedEntity( _
				_asset, New PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", CustomerAssetSaleDetailEntity.Relations.AssetEntityUsingStrAssetId, True, signalRelatedEntity, "CustomerAssetSaleDetail", resetFKFields, New Integer() {CInt(CustomerAssetSaleDetailFieldIndex.StrAssetId)})
			_asset = Nothing
		End Sub

		''' <summary>setups the sync logic for member _asset</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAsset(ByVal relatedEntity As IEntity)
			' Passing the instance already held does nothing, which stops the two sides from
			' calling each other without end.
			If _asset IsNot relatedEntity Then
				' The old link is torn down first, including its event handler and its foreign key
				' field, before the new asset is wired.
				DesetupSyncAsset(True, True)
				_asset = CType(relatedEntity, AssetEntity)
				Me.PerformSetupSyncRelatedEntity( _
					_asset, New PropertyChangedEventHandler(AddressOf OnAssetPropertyChanged), "Asset", CustomerAssetSaleDetailEntity.Relations.AssetEntityUsingStrAssetId, True, _alreadyFetchedAsset, New String() { })

			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by any child entities of type AssetEntity</summary>
		''' <param name="sender">The object which sent the event</param>
		''' <param name="e">Supplies the members for the event.</param>
		Private Sub OnAssetPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START OnAssetPropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub


		Private Sub DesetupSyncCustomerAssetSale(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _
				_customerAssetSale, New PropertyChangedEventHandler(AddressOf OnCustomerAssetSalePropertyChanged), "CustomerAssetSale", CustomerAssetSaleDetailEntity.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId, True, signalRelatedEntity, "CustomerAssetSaleDetail", resetFKFields, New Integer() {CInt(CustomerAssetSaleDetailFieldIndex.StrCustomerAssetSaleId)})
			_customerAssetSale = Nothing
		End Sub

		''' <summary>setups the sync logic for member _customerAssetSale</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomerAssetSale(ByVal relatedEntity As IEntity)
			' An identical instance does nothing. This ends the setter and SetRelatedEntity round
			' trip.
			If _customerAssetSale IsNot relatedEntity Then
				' The old header is detached and StrCustomerAssetSaleId reset before the new
				' header is wired in.
				DesetupSyncCustomerAssetSale(True, True)
				_customerAssetSale = CType(relatedEntity, CustomerAssetSaleEntity)
				Me.PerformSetupSyncRelatedEntity( _
					_customerAssetSale, New PropertyChangedEventHandler(AddressOf OnCustomerAssetSalePropertyChanged), "CustomerAssetSale", CustomerAssetSaleDetailEntity.Relations.CustomerAssetSaleEntityUsingStrCustomerAssetSaleId, True, _alreadyFetchedCustomerAssetSale, New String() { })

			End If
		End Sub

		''' <summary>Handles property change notifications which are forwarded by any child entities of type CustomerAssetSaleEntity</summary>
		''' <param name="sender">The object which sent the event</param>
		''' <param name="e">Supplies the members for the event.</param>
		Private Sub OnCustomerAssetSalePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START OnCustomerAssetSalePropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary>Retrieves the entity from the persistent storage. Do not call directly.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCustomerAssetSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim dao As IDao = Nothing
			Dim result As Boolean = False
			Try
				OnFetch()
				dao = Me.CreateDAOInstance()

				' __LLBLGENPRO_USER_CODE_REGION_START FetchViaDAO1
				' __LLBLGENPRO_USER_CODE_REGION_END

				Me.Fields(1).ForcedCurrentValueWrite(strCustomerAssetSaleId)
				Me.Fields(2).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is not an error. It leaves the state short of Fetched and the
				' function returns False.
				result = (Me.Fields.State = EntityState.Fetched)

				' __LLBLGENPRO_USER_CODE_REGION_START FetchViaDAO2
				' __LLBLGENPRO_USER_CODE_REGION_END

			Finally
				' OnFetchComplete runs even when the DAO throws, so OnFetch and OnFetchComplete
				' always come in pairs. The exception still propagates.
				OnFetchComplete()

			End Try
			Return result
			' __LLBLGENPRO_USER_CODE_REGION_START FetchCustomerAssetSaleDetail

			' __LLBLGENPRO_USER_CODE_REGION_END

		End Function


		''' <summary>
		''' Creates a new instance of the DAO class for this entity
		''' </summary>
		''' <returns>The DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateCustomerAssetSaleDetailDAO()
		End Function

		''' <summary>
		''' Creates a new instance of the EntityFactory related to this entity
		''' </summary>
		''' <returns>The factory to create new entities of the same type as this entity.</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New CustomerAssetSaleDetailEntityFactory()
		End Function

#End Region


	End Class
End Namespace
