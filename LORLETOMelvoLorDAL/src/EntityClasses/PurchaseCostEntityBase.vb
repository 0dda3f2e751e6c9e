Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the PurchaseCostEntity class which is mapped onto the 'PurchaseCost' table.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class PurchaseCostEntityBase
		Inherits CommonEntityBase


		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))


		' __LLBLGENPRO_USER_CODE_REGION_START Statics
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Class Property Declarations"

		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "PurchaseCostEntity"
			End Get
		End Property

		''' <summary>
		''' CustomProperty collection of this entity
		''' </summary>
		<System.Xml.Serialization.XmlIgnore> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for all the fields collection of this entity type.</summary>
		''' <value>The custom properties.</value>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property


		''' <summary>Gets the custom properties for all the fields collection of this entity type.</summary>
		<System.Xml.Serialization.XmlIgnore> _
		<System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


#End Region


		' __LLBLGENPRO_USER_CODE_REGION_START ClassMembers
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Class Property Declarations"
		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed.</summary>
		Shared Sub New()
			' Built once per type, before the first instance. All instances share these
			' dictionaries, so a change made through CustomPropertiesOfType is seen by every
			' PurchaseCost entity.
			SetupCustomPropertyHashtables()
		End Sub
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Currency"
					toReturn.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Purchase"
					toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId)
				Case "PurchaseCostType"
					toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId)
				Case "Vendor"
					toReturn.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId)
				' An unknown name returns an empty collection instead of throwing.
				Case Else
			End Select
			return toReturn
		End Function
		''' <summary> The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		''' <summary> The Currency entity using the relation PurchaseCostEntity.StrCurrencyId -  CurrencyEntity.StrCurrencyId </summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Index 0 relies on "Currency" adding exactly one relation in
				' GetRelationsForField, so the two names must stay in step. A new element is built
				' on every read.
				return new PrefetchPathElement(new CurrencyCollection(), CType(PurchaseCostEntityBase.GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.PurchaseCostEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The Purchase entity using the relation PurchaseCostEntity.StrPurchaseId -  PurchaseEntity.StrPurchaseId </summary>
		Public Shared ReadOnly Property PrefetchPathPurchase() As IPrefetchPathElement
			Get
				' Index 0 relies on "Purchase" adding exactly one relation in
				' GetRelationsForField.
				return new PrefetchPathElement(new PurchaseCollection(), CType(PurchaseCostEntityBase.GetRelationsForField("Purchase")(0), IEntityRelation), CInt(EntityType.PurchaseCostEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, nothing, "Purchase", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The PurchaseCostType entity using the relation PurchaseCostEntity.StrPurchaseCostTypeId -  PurchaseCostTypeEntity.StrPurchaseCostTypeId </summary>
		Public Shared ReadOnly Property PrefetchPathPurchaseCostType() As IPrefetchPathElement
			Get
				' Index 0 relies on "PurchaseCostType" adding exactly one relation in
				' GetRelationsForField.
				return new PrefetchPathElement(new PurchaseCostTypeCollection(), CType(PurchaseCostEntityBase.GetRelationsForField("PurchaseCostType")(0), IEntityRelation), CInt(EntityType.PurchaseCostEntity), CInt(EntityType.PurchaseCostTypeEntity), 0, Nothing, Nothing, nothing, "PurchaseCostType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> The Vendor entity using the relation PurchaseCostEntity.StrVendorId -  VendorEntity.StrVendorId </summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As IPrefetchPathElement
			Get
				' Index 0 relies on "Vendor" adding exactly one relation in GetRelationsForField.
				return new PrefetchPathElement(new VendorCollection(), CType(PurchaseCostEntityBase.GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.PurchaseCostEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

#End Region

#Region "Class Member Declarations"
	 	Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _purchase As PurchaseEntity
		Private _alwaysFetchPurchase, _alreadyFetchedPurchase, _purchaseReturnsNewIfNotFound As Boolean
		Private WithEvents _purchaseCostType As PurchaseCostTypeEntity
		Private _alwaysFetchPurchaseCostType, _alreadyFetchedPurchaseCostType, _purchaseCostTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean

#End Region

		''' <summary>
		''' Default constructor.
		''' </summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' Constructor for primary key. After construction of the object, by using this constructor, the object will already be populated, i.e. it will represent an actual db row.
		''' </summary>
		Public Sub New(ByVal strPurchaseCostId As System.String)
			MyBase.New()
			InitClassFetch(strPurchaseCostId, Nothing, Nothing)
		End Sub

		''' <summary>
		''' Constructor for primary key. After construction of the object, by using this constructor, the object will already be populated, i.e. it will represent an actual db row.
		''' </summary>
		''' <param name="prefetchPathToUse">The prefetch path to use for fetching related entities</param>
		Public Sub New(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(strPurchaseCostId, Nothing, prefetchPathToUse)
		End Sub
		''' <summary>
		''' Constructor for primary key. After construction of the object, by using this constructor, the object will already be populated, i.e. it will represent an actual db row.
		''' </summary>
		''' <param name="validator">The custom validator object for this PurchaseCostEntity</param>
		Public Sub New(ByVal strPurchaseCostId As System.String, ByVal validator As IValidator)
			MyBase.New()
			InitClassFetch(strPurchaseCostId, validator, Nothing)
		End Sub

		''' <summary>
		''' Protected constructor for deserialization, for (framework) internal use only
		''' </summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Each key and type read here must match what GetObjectData writes. A missing key
			' makes GetValue or GetBoolean throw a SerializationException.
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				' Restored entities are assigned to the field directly, bypassing
				' SetupSyncCurrency, so the AfterSave handler is attached by hand. A Nothing entry
				' gets no handler.
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			' The flags come back as they were written, so a deserialized object keeps its
			' lazy-loading state instead of the InitClassMembers defaults.
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			' Same restore pattern as Currency, with the keys written for Purchase.
			_purchase = CType(info.GetValue("_purchase", GetType(PurchaseEntity)), PurchaseEntity)
			If Not _purchase Is Nothing Then
				AddHandler _purchase.AfterSave, AddressOf OnEntityAfterSave
			End If
			_purchaseReturnsNewIfNotFound = info.GetBoolean("_purchaseReturnsNewIfNotFound")
			_alwaysFetchPurchase = info.GetBoolean("_alwaysFetchPurchase")
			_alreadyFetchedPurchase = info.GetBoolean("_alreadyFetchedPurchase")

			' Same restore pattern as Currency, with the keys written for PurchaseCostType.
			_purchaseCostType = CType(info.GetValue("_purchaseCostType", GetType(PurchaseCostTypeEntity)), PurchaseCostTypeEntity)
			If Not _purchaseCostType Is Nothing Then
				AddHandler _purchaseCostType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_purchaseCostTypeReturnsNewIfNotFound = info.GetBoolean("_purchaseCostTypeReturnsNewIfNotFound")
			_alwaysFetchPurchaseCostType = info.GetBoolean("_alwaysFetchPurchaseCostType")
			_alreadyFetchedPurchaseCostType = info.GetBoolean("_alreadyFetchedPurchaseCostType")

			' Same restore pattern as Currency, with the keys written for Vendor.
			_vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			If Not _vendor Is Nothing Then
				AddHandler _vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			_vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			_alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			_alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")


			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START AfterDeserialization
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs the desync setup when a FK field is changed. For every related entity which is connected through a FK field marked for this action,
		''' the sync setup is removed. For 1:1 this can result in a disposed related entity, for that side of the relation.</summary>
		''' <param name="fieldIndex">The field index.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed FK field no longer matches the linked entity, so the link is dropped and
			' the loaded flag cleared. The next read of the navigator lazy-loads using the new
			' key.
			Select Case CType(fieldIndex,PurchaseCostFieldIndex)
				Case PurchaseCostFieldIndex.StrVendorId
					' resetFKFields is False because the FK field already holds the new value, and
					' unlinking must not reset it.
					DesetupSyncVendor(True, False)
					_alreadyFetchedVendor = False
				Case PurchaseCostFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case PurchaseCostFieldIndex.StrPurchaseCostTypeId
					DesetupSyncPurchaseCostType(True, False)
					_alreadyFetchedPurchaseCostType = False
				Case PurchaseCostFieldIndex.StrPurchaseId
					DesetupSyncPurchase(True, False)
					_alreadyFetchedPurchase = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in</returns>
		''' <remarks>Framework use only.</remarks>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary>
		''' Sets the _alreadyFetchedXYZ members of this entity after it has been read from XML, based on whether the related entities are present.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' A related entity present in the XML counts as loaded and is not refetched. An absent
			' one lazy-loads on its first read.
			_alreadyFetchedCurrency = (Not _currency Is Nothing)
			_alreadyFetchedPurchase = (Not _purchase Is Nothing)
			_alreadyFetchedPurchaseCostType = (Not _purchaseCostType Is Nothing)
			_alreadyFetchedVendor = (Not _vendor Is Nothing)


		End Sub

		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return PurchaseCostEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>type specific implementation of the GetObjectData() function to make sure the fields of this type are serialized as well. Used by the .NET serializer.</summary>
		''' <param name="info">The SerializationInfo object which takes the value(s) to serialize.</param>
		''' <param name="context">.NET serialization context.</param>
		''' <remarks>Mainly used for custom serialization / deserialization, Dataset serialization.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim entity As IEntity = Nothing
			' dummy code to avoid compiler warnings for not-used variable entity.
			entity = Nothing
			Dim collection As IEntityCollection = Nothing
			' dummy code to avoid compiler warnings for not-used variable collection.	
			collection = Nothing

			' Add the internal fields of this instance which will be used by .NET serialization.
			' Currency
			If Not MarkedForDeletion Then
				entity = _currency
			Else
				entity = Nothing
			End If
			' Key names here must stay equal to those read in the deserialization constructor.
			info.AddValue("_currency", entity)		
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
	
			' Purchase
			If Not MarkedForDeletion Then
				entity = _purchase
			Else
				entity = Nothing
			End If
			info.AddValue("_purchase", entity)		
			info.AddValue("_purchaseReturnsNewIfNotFound", _purchaseReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPurchase", _alwaysFetchPurchase)
			info.AddValue("_alreadyFetchedPurchase", _alreadyFetchedPurchase)
	
			' PurchaseCostType
			If Not MarkedForDeletion Then
				entity = _purchaseCostType
			Else
				entity = Nothing
			End If
			info.AddValue("_purchaseCostType", entity)		
			info.AddValue("_purchaseCostTypeReturnsNewIfNotFound", _purchaseCostTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchPurchaseCostType", _alwaysFetchPurchaseCostType)
			info.AddValue("_alreadyFetchedPurchaseCostType", _alreadyFetchedPurchaseCostType)
	
			' Vendor
			If Not MarkedForDeletion Then
				entity = _vendor
			Else
				entity = Nothing
			End If
			info.AddValue("_vendor", entity)		
			info.AddValue("_vendorReturnsNewIfNotFound", _vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", _alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", _alreadyFetchedVendor)
		
			' Base data is added to the same SerializationInfo after this type's values. AddValue
			' throws on a duplicate name, so these keys must not clash with the base class's keys.
			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Sets the related entities property, usually called by set when the field containing the FK to the entity is set.</summary>
		''' <param name="propertyName">Name of the property containing the related entity.</param>
		''' <param name="entity">The entity which is the target of the property to set</param>
		''' <remarks>Mainly an internally used method</remarks>
		''' <remarks>Used by set property accessors of related entity properties in this and in derived classes.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					' The flag is set before the assignment. SetupSyncCurrency, if reached, then
					' links the entity as loaded, and later reads return it instead of fetching,
					' unless forced or AlwaysFetch is set.
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Purchase"
					_alreadyFetchedPurchase = True
					Me.Purchase = CType(entity, PurchaseEntity)
				Case "PurchaseCostType"
					_alreadyFetchedPurchaseCostType = True
					Me.PurchaseCostType = CType(entity, PurchaseCostTypeEntity)
				Case "Vendor"
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
			End Select
		End Sub
		
		''' <summary>Sets the related entity property to the entity specified. Looks up which property is appropriate for the entity.</summary>
		''' <param name="relatedEntity">The related entity to link to this entity, field name is determined automatically.</param>
		''' <remarks>Used by the DataAccessAdapter to automatically set related entities to each other based on fetched relations.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName as String)
			' Field names that are not listed are ignored without error.
			Select Case fieldName
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Purchase"
					SetupSyncPurchase(relatedEntity)
				Case "PurchaseCostType"
					SetupSyncPurchaseCostType(relatedEntity)
				Case "Vendor"
					SetupSyncVendor(relatedEntity)
			End Select
		End Sub
	
		''' <summary>Unsets the related entity property. Looks up which property is corresponding with the fieldName.</summary>
		''' <param name="relatedEntity">Entity to unset</param>
		''' <param name="fieldName">Name of the field for which the navigator property has to be reset</param>
		''' <param name="signalRelatedEntityManyToOne">If set a notification is sent to the other side, i.e. the related entity of this entity</param>
		''' <remarks>Used by the DataAccessAdapter to automatically unset related entities from each other based on deleted relations.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName as String, ByVal signalRelatedEntityManyToOne as Boolean)
			' This call comes from the related side, so that side is not signalled back (False).
			' The FK field is reset (True) because the link is being removed.
			Select Case fieldName
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Purchase"
					DesetupSyncPurchase(False, True)
				Case "PurchaseCostType"
					DesetupSyncPurchaseCostType(False, True)
				Case "Vendor"
					DesetupSyncVendor(False, True)
			End Select
		End Sub


		''' <summary>Gets a list of all directly depending related entities. These are entities which are endpoint of a FK relation whereby the source of one of these fields is the field of this entity.</summary>
		''' <remarks>Use GetDependentRelatedEntities() instead.</remarks>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Always empty: this entity holds no depending entities.
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
			
			Return toReturn
		End Function
	
		''' <summary>Gets a list of all directly related entities, regardless of their target. These are related entities to this entity whereby this entity has a relation to them. They are returned regardless of the direction of the relation.</summary>
		''' <returns>List of all entities directly related to this entity.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Only linked entities are listed. Unlike GetRelatedData, unlinked ones are left out.
			Dim toReturn As List(Of IEntity) = new List(Of IEntity)()
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _purchase Is Nothing Then
				toReturn.Add(_purchase)
			End If
			If Not _purchaseCostType Is Nothing Then
				toReturn.Add(_purchaseCostType)
			End If
			If Not _vendor Is Nothing Then
				toReturn.Add(_vendor)
			End If

			Return toReturn
		End Function
		
		''' <summary> Gets all related data objects, stored in member variables of this entity.</summary>
		''' <returns> Dictionary with per member variable name the corresponding related object.</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' All four keys are always present, with Nothing for an entity that is not linked.
			toReturn.Add("Currency", _currency)
			toReturn.Add("Purchase", _purchase)
			toReturn.Add("PurchaseCostType", _purchaseCostType)
			toReturn.Add("Vendor", _vendor)
			Return toReturn
		End Function
		
		''' <summary>Gets all related entity collections directly related to this entity.</summary>
		''' <returns>List of all entity collections directly related to this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' Always empty: this entity holds no member collections.
			Dim toReturn As List(Of IEntityCollection) = new List(Of IEntityCollection)()
			
			Return toReturn
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseCostId">PK value for PurchaseCostEntity which data should be fetched into this PurchaseCostEntity object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseCostId As System.String) As Boolean
			Return FetchUsingPK(strPurchaseCostId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseCostId">PK value for PurchaseCostEntity which data should be fetched into this PurchaseCostEntity object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strPurchaseCostId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseCostId">PK value for PurchaseCostEntity which data should be fetched into this PurchaseCostEntity object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strPurchaseCostId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strPurchaseCostId">PK value for PurchaseCostEntity which data should be fetched into this PurchaseCostEntity object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strPurchaseCostId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key value currently held in the field.
			Return Fetch(Me.StrPurchaseCostId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseCostFieldIndex) As Boolean
			Return CType(Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseCostFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>The relations object holding all relations of this entity and a possible subtype hierarchy, with other entity classes. </summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return new PurchaseCostRelations().GetAllRelations()
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Fetches when the entity isn't loaded yet, when forced, or when AlwaysFetchCurrency
			' is set. It never fetches while serializing, deserializing or in design mode; then
			' the getter returns whatever _currency holds, without touching the database.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As CurrencyEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId)
				newEntity = New CurrencyEntity()
				' The new entity joins this entity's transaction before its fetch, so the read
				' runs inside that transaction.
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				' When the framework decides no lazy load should occur, fetchResult stays False
				' and the not-found rules below decide what _currency becomes.
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						' Replaces newEntity with the active context's instance for the same row,
						' so one row maps to one object within the context.
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					' The setter does not store newEntity itself; outside deserialization it asks
					' the related entity to make the link.
					Me.Currency = newEntity
				Else
					' With ReturnsNewIfNotFound set, a failed lazy load replaces the current value
					' with an empty new entity. When no load was attempted, an entity that is
					' already linked is kept, and only an empty slot gets the new one.
					If _currencyReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						' Without ReturnsNewIfNotFound, a miss unlinks the current entity and the
						' getter returns Nothing.
						Me.Currency = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read tries the database again. The
				' empty entity assigned above does not count as loaded.
				_alreadyFetchedCurrency = fetchResult
				' The entity that holds no row is taken out of the transaction again, so the
				' transaction keeps no reference to it.
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'PurchaseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchase() As PurchaseEntity
			Return GetSinglePurchase(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PurchaseEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchase(ByVal forceFetch As Boolean) As PurchaseEntity
			' Same rules as GetSingleCurrency: no fetch while serializing, deserializing or in
			' design mode, and a miss leaves the loaded flag False.
			If (Not _alreadyFetchedPurchase Or forceFetch Or _alwaysFetchPurchase) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As PurchaseEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId)
				newEntity = New PurchaseEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrPurchaseId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), PurchaseEntity)
					End If
					Me.Purchase = newEntity
				Else
					' With ReturnsNewIfNotFound set, a failed load gives an empty PurchaseEntity.
					' When no load was attempted, an existing link is kept.
					If _purchaseReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _purchase Is Nothing) Then
							Me.Purchase = newEntity
						End If
					Else
						Me.Purchase = Nothing
					End If
				End If
				_alreadyFetchedPurchase = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _purchase
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseCostTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'PurchaseCostTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchaseCostType() As PurchaseCostTypeEntity
			Return GetSinglePurchaseCostType(False)
		End Function

		''' <summary>Retrieves the related entity of type 'PurchaseCostTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'PurchaseCostTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSinglePurchaseCostType(ByVal forceFetch As Boolean) As PurchaseCostTypeEntity
			' Same rules as GetSingleCurrency: no fetch while serializing, deserializing or in
			' design mode, and a miss leaves the loaded flag False.
			If (Not _alreadyFetchedPurchaseCostType Or forceFetch Or _alwaysFetchPurchaseCostType) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As PurchaseCostTypeEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId)
				newEntity = New PurchaseCostTypeEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrPurchaseCostTypeId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), PurchaseCostTypeEntity)
					End If
					Me.PurchaseCostType = newEntity
				Else
					' With ReturnsNewIfNotFound set, a failed load gives an empty
					' PurchaseCostTypeEntity. When no load was attempted, an existing link is
					' kept.
					If _purchaseCostTypeReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _purchaseCostType Is Nothing) Then
							Me.PurchaseCostType = newEntity
						End If
					Else
						Me.PurchaseCostType = Nothing
					End If
				End If
				_alreadyFetchedPurchaseCostType = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _purchaseCostType
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			' Same rules as GetSingleCurrency: no fetch while serializing, deserializing or in
			' design mode, and a miss leaves the loaded flag False.
			If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim fetchResult As Boolean
				Dim newEntity As VendorEntity
				Dim performLazyLoading As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId)
				newEntity = New VendorEntity()
				If MyBase.ParticipatesInTransaction Then
					MyBase.Transaction.Add(newEntity)
				End If
				fetchResult = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
				End If
				If fetchResult Then
					If Not MyBase.ActiveContext Is Nothing Then
						newEntity = CType(MyBase.ActiveContext.Get(newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				Else
					' With ReturnsNewIfNotFound set, a failed load gives an empty VendorEntity.
					' When no load was attempted, an existing link is kept.
					If _vendorReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso _vendor Is Nothing) Then
							Me.Vendor = newEntity
						End If
					Else
						Me.Vendor = Nothing
					End If
				End If
				_alreadyFetchedVendor = fetchResult
				If MyBase.ParticipatesInTransaction AndAlso Not fetchResult Then
					MyBase.Transaction.Remove(newEntity)
				End If
			End If
			Return _vendor
		End Function

		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Each linked entity gets this entity's active context. Unlinked ones are skipped.
			If Not _currency Is Nothing Then
				_currency.ActiveContext = MyBase.ActiveContext
			End If
			If Not _purchase Is Nothing Then
				_purchase.ActiveContext = MyBase.ActiveContext
			End If
			If Not _purchaseCostType Is Nothing Then
				_purchaseCostType.ActiveContext = MyBase.ActiveContext
			End If
			If Not _vendor Is Nothing Then
				_vendor.ActiveContext = MyBase.ActiveContext
			End If
		End Sub

		''' <summary>Private method for initializing an instance. It will load the passed values in the entity.
		''' Used for default construction. No db action is taken. This is done on purpose, it's up to the programmer to call Fetch..()</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Me.Fields = CreateFields()
			IsNew = true

			Me.Validator = validatorToUse
			InitClassMembers()


			' __LLBLGENPRO_USER_CODE_REGION_START InitEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub

		''' <summary>Function which creates a new IEntityFields object with the fields for this object. </summary>
		Protected Overridable Function CreateFields() As IEntityFields			
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function
		
		''' <summary>Creates the ITypeDefaultValue instance used to produce type default values, which are not database null values, but YAOORM representations of nulls</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Performs the insert action of a new Entity to the persistent storage, using the Dynamic Query Engine. Requires that the attached Transaction object (if used) contains an open connection.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As System.Boolean
			Dim dao As PurchaseCostDAO = CType(CreateDAOInstance(), PurchaseCostDAO)
			return dao.AddNew(Fields, Transaction)
		End Function
		
		''' <summary>Performs the update action of an existing Entity to the persistent storage, using the Dynamic Query Engine. Requires that the attached Transaction object (if used) contains an open connection.</summary>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As System.Boolean
			Dim dao As PurchaseCostDAO = CType(CreateDAOInstance(), PurchaseCostDAO)
			return dao.UpdateExisting(Fields, Transaction)
		End Function
				
		''' <summary>Performs the update action of an existing Entity to the persistent storage, using the Dynamic Query Engine. Requires that the attached Transaction object (if used) contains an open connection. Provided predicate is used to filter what entity has to be updated</summary>
		''' <param name="updateRestriction">the predicate to use to filter the row to update</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As PurchaseCostDAO = CType(CreateDAOInstance(), PurchaseCostDAO)
			return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		''' <summary>
		''' Initializes this instance by fetching the data from the persistent storage using the Dynamic Query Engine.
		''' </summary>
		Protected Overridable Sub InitClassFetch(ByVal strPurchaseCostId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing
			Me.Validator = validator

			' Members are reset before the fetch, so related entities assigned during the fetch
			' are not wiped afterwards.
			InitClassMembers

			' The fields must exist before Fetch, which writes the key into them.
			Me.Fields = CreateFields()

			' Fetch
			Dim success As Boolean = Fetch(strPurchaseCostId, prefetchPathToUse, Nothing, Nothing)

			' IsNew is True exactly when no row was fetched for the key.
			IsNew = (success = False)


			' __LLBLGENPRO_USER_CODE_REGION_START InitFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub


		''' <summary>Initialize the class members</summary>
		Private Sub InitClassMembers()
			_currency = Nothing
			' Defaults to True, so a missing related row gives an empty new entity from the getter
			' instead of Nothing.
			_currencyReturnsNewIfNotFound = true
			_alwaysFetchCurrency = false
			_alreadyFetchedCurrency = false
			_purchase = Nothing
			_purchaseReturnsNewIfNotFound = true
			_alwaysFetchPurchase = false
			_alreadyFetchedPurchase = false
			_purchaseCostType = Nothing
			_purchaseCostTypeReturnsNewIfNotFound = true
			_alwaysFetchPurchaseCostType = false
			_alreadyFetchedPurchaseCostType = false
			_vendor = Nothing
			_vendorReturnsNewIfNotFound = true
			_alwaysFetchVendor = false
			_alreadyFetchedVendor = false


			' Runs after the defaults are set, so values it assigns are not overwritten by the
			' lines above.
			PerformDependencyInjection()

			OnInitClassMembersComplete()
		End Sub

		''' <summary>
		''' Setups the custom property hashtables.
		''' </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own dictionary; reusing one instance would make all fields share
			' entries. The keys match the field property names below.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseCostId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseCostTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPurchaseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmExpectedPaymentDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub

		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call a method on the related entity to let it know it's being desync-ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A fresh delegate matches the one passed in SetupSyncCurrency, since .NET delegates
			' for the same method and target compare equal.
			Me.PerformDesetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, true, signalRelatedEntity, "PurchaseCost", resetFKFields, New Integer() { CInt(PurchaseCostFieldIndex.StrCurrencyId) } )		
			' Cleared only after the framework call, which still needs the old entity.
			_currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the instance already linked changes nothing, so repeated assignments do
			' not unlink and relink.
			If _currency IsNot relatedEntity Then		
				' The old entity is unlinked, with signalling and FK reset, before the new one is
				' stored. DesetupSyncCurrency works on _currency, so storing first would unlink
				' the new entity instead.
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, true, _alreadyFetchedCurrency, New String() { } )
			End If
		End Sub
		
		''' <summary>Handles property changed events of related entity of type 'CurrencyEntity'</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e as System.ComponentModel.PropertyChangedEventArgs)
			' No property change of the related entity is acted on. The method exists so setup and
			' desetup can pass a matching handler.
			select case e.PropertyName
				case else
			End Select
		End Sub


		''' <summary>Removes the sync logic for member _purchase</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call a method on the related entity to let it know it's being desync-ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncPurchase(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _purchase, New PropertyChangedEventHandler(AddressOf OnPurchasePropertyChanged), "Purchase", PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, true, signalRelatedEntity, "PurchaseCost", resetFKFields, New Integer() { CInt(PurchaseCostFieldIndex.StrPurchaseId) } )		
			_purchase = Nothing
		End Sub

		''' <summary>setups the sync logic for member _purchase</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPurchase(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncCurrency: the same instance is a no-op, and the old link is
			' removed before the new one is stored.
			If _purchase IsNot relatedEntity Then		
				DesetupSyncPurchase(True, True)
				_purchase = CType(relatedEntity, PurchaseEntity)
				Me.PerformSetupSyncRelatedEntity( _purchase, New PropertyChangedEventHandler(AddressOf OnPurchasePropertyChanged), "Purchase", PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, true, _alreadyFetchedPurchase, New String() { } )
			End If
		End Sub
		
		''' <summary>Handles property changed events of related entity of type 'PurchaseEntity'</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments</param>
		Private Sub OnPurchasePropertyChanged(ByVal sender As Object, ByVal e as System.ComponentModel.PropertyChangedEventArgs)
			select case e.PropertyName
				case else
			End Select
		End Sub


		''' <summary>Removes the sync logic for member _purchaseCostType</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call a method on the related entity to let it know it's being desync-ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncPurchaseCostType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _purchaseCostType, New PropertyChangedEventHandler(AddressOf OnPurchaseCostTypePropertyChanged), "PurchaseCostType", PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, true, signalRelatedEntity, "PurchaseCost", resetFKFields, New Integer() { CInt(PurchaseCostFieldIndex.StrPurchaseCostTypeId) } )		
			_purchaseCostType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _purchaseCostType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncPurchaseCostType(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncCurrency: the same instance is a no-op, and the old link is
			' removed before the new one is stored.
			If _purchaseCostType IsNot relatedEntity Then		
				DesetupSyncPurchaseCostType(True, True)
				_purchaseCostType = CType(relatedEntity, PurchaseCostTypeEntity)
				Me.PerformSetupSyncRelatedEntity( _purchaseCostType, New PropertyChangedEventHandler(AddressOf OnPurchaseCostTypePropertyChanged), "PurchaseCostType", PurchaseCostEntityBase.Relations.PurchaseCostTypeEntityUsingStrPurchaseCostTypeId, true, _alreadyFetchedPurchaseCostType, New String() { } )
			End If
		End Sub
		
		''' <summary>Handles property changed events of related entity of type 'PurchaseCostTypeEntity'</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments</param>
		Private Sub OnPurchaseCostTypePropertyChanged(ByVal sender As Object, ByVal e as System.ComponentModel.PropertyChangedEventArgs)
			select case e.PropertyName
				case else
			End Select
		End Sub


		''' <summary>Removes the sync logic for member _vendor</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call a method on the related entity to let it know it's being desync-ed.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity( _vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, true, signalRelatedEntity, "PurchaseCost", resetFKFields, New Integer() { CInt(PurchaseCostFieldIndex.StrVendorId) } )		
			_vendor = Nothing
		End Sub

		''' <summary>setups the sync logic for member _vendor</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			' Same rules as SetupSyncCurrency: the same instance is a no-op, and the old link is
			' removed before the new one is stored.
			If _vendor IsNot relatedEntity Then		
				DesetupSyncVendor(True, True)
				_vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity( _vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, true, _alreadyFetchedVendor, New String() { } )
			End If
		End Sub
		
		''' <summary>Handles property changed events of related entity of type 'VendorEntity'</summary>
		''' <param name="sender">sender of the event</param>
		''' <param name="e">property changed event arguments</param>
		Private Sub OnVendorPropertyChanged(ByVal sender As Object, ByVal e as System.ComponentModel.PropertyChangedEventArgs)
			select case e.PropertyName
				case else
			End Select
		End Sub


		''' <summary>Fetches the entity from the persistent storage.</summary>
		''' <param name="strPurchaseCostId">PK value for PurchaseCostEntity which data should be fetched into this PurchaseCostEntity object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use, overruling the path already set in the field of this object.</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		Private Function Fetch(ByVal strPurchaseCostId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim success As Boolean = False
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' FetchExisting receives only this entity, not the key, so the key has to be in
				' the primary key field before the call. ForcedCurrentValueWrite puts it there.
				CType(Fields(CInt(PurchaseCostFieldIndex.StrPurchaseCostId)), IEntityFieldCore).ForcedCurrentValueWrite(strPurchaseCostId)

				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the field state after the fetch, not by a return value. A
				' key with no matching row leaves the state other than Fetched and gives False.
				success = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)

				' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
			Finally
				' Runs even when the fetch throws. There is no Catch, so the exception still
				' reaches the caller and no result is returned.
				OnFetchComplete()
	
			End Try
			return success
		End Function

		''' <summary>
		''' Creates the DAO instance for PurchaseCostEntity
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DaoFactory.CreatePurchaseCostDAO()
		End Function

		''' <summary>
		''' Creates a new IEntityFactory instance which is capable of creating a new Entity, related to this entity.
		''' </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PurchaseCostEntityFactory()
		End Function


		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As PurchaseCostRelations
			Get
				Return New PurchaseCostRelations()
			End Get
		End Property

		''' <summary>The CntId property of the Entity PurchaseCost</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter, so this class never assigns CntId.
				Return CInt(GetValue(CInt(PurchaseCostFieldIndex.CntId), True))
			End Get
		End Property

		''' <summary>The StrPurchaseCostId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrPurchaseCostId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrPurchaseCostId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrPurchaseCostId), value, True)
			End Set
		End Property

		''' <summary>The DtmDate property of the Entity PurchaseCost</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CDate(GetValue(CInt(PurchaseCostFieldIndex.DtmDate), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(PurchaseCostFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>The StrVendorId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrVendorId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrVendorId), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocument property of the Entity PurchaseCost</summary>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrOriginalDocument), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrOriginalDocument), value, True)
			End Set
		End Property

		''' <summary>The StrOriginalDocumentType property of the Entity PurchaseCost</summary>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrOriginalDocumentType), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrOriginalDocumentType), value, True)
			End Set
		End Property

		''' <summary>The StrCurrencyId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrCurrencyId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrCurrencyId), value, True)
			End Set
		End Property

		''' <summary>The StrPurchaseCostTypeId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrPurchaseCostTypeId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrPurchaseCostTypeId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrPurchaseCostTypeId), value, True)
			End Set
		End Property

		''' <summary>The DecExchangeRate property of the Entity PurchaseCost</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseCostFieldIndex.DecExchangeRate), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseCostFieldIndex.DecExchangeRate), value, True)
			End Set
		End Property

		''' <summary>The StrRemarks property of the Entity PurchaseCost</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrRemarks), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>The StrPurchaseId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrPurchaseId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrPurchaseId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrPurchaseId), value, True)
			End Set
		End Property

		''' <summary>The DecTransactionDiscount property of the Entity PurchaseCost</summary>
		Public Overridable Property DecTransactionDiscount() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseCostFieldIndex.DecTransactionDiscount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseCostFieldIndex.DecTransactionDiscount), value, True)
			End Set
		End Property

		''' <summary>The DecTransactionAmount property of the Entity PurchaseCost</summary>
		Public Overridable Property DecTransactionAmount() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseCostFieldIndex.DecTransactionAmount), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseCostFieldIndex.DecTransactionAmount), value, True)
			End Set
		End Property

		''' <summary>The BlnPosted property of the Entity PurchaseCost</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CBool(GetValue(CInt(PurchaseCostFieldIndex.BlnPosted), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(PurchaseCostFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>The DtmPostedDate property of the Entity PurchaseCost</summary>
		Public Overridable Property DtmPostedDate() As Nullable(Of System.DateTime)
			Get
				' Passes False, so a null field comes back as Nothing instead of a type default,
				' and Nothing becomes an empty Nullable.
				Dim valueToReturn As Object = GetValue(CInt(PurchaseCostFieldIndex.DtmPostedDate), False)
				Dim defaultValue As Nullable(Of System.DateTime) = Nothing
				If valueToReturn Is Nothing Then
					Return defaultValue
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(PurchaseCostFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>The StrGeneralLedgerId property of the Entity PurchaseCost</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrGeneralLedgerId), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>The DtmExpectedPaymentDate property of the Entity PurchaseCost</summary>
		Public Overridable Property DtmExpectedPaymentDate() As Nullable(Of System.DateTime)
			Get
				' Passes False, so a null field comes back as Nothing instead of a type default,
				' and Nothing becomes an empty Nullable.
				Dim valueToReturn As Object = GetValue(CInt(PurchaseCostFieldIndex.DtmExpectedPaymentDate), False)
				Dim defaultValue As Nullable(Of System.DateTime) = Nothing
				If valueToReturn Is Nothing Then
					Return defaultValue
				End If
				Return CType(valueToReturn, Nullable(Of System.DateTime))
			End Get
			Set(ByVal value As Nullable(Of System.DateTime))
				SetValue(CInt(PurchaseCostFieldIndex.DtmExpectedPaymentDate), value, True)
			End Set
		End Property

		''' <summary>The BlnAllocated property of the Entity PurchaseCost</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CBool(GetValue(CInt(PurchaseCostFieldIndex.BlnAllocated), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(PurchaseCostFieldIndex.BlnAllocated), value, True)
			End Set
		End Property

		''' <summary>The DecAmountAllocated property of the Entity PurchaseCost</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CDbl(GetValue(CInt(PurchaseCostFieldIndex.DecAmountAllocated), True))
			End Get
			Set(ByVal value As System.Double)
				SetValue(CInt(PurchaseCostFieldIndex.DecAmountAllocated), value, True)
			End Set
		End Property

		''' <summary>The BlnVoid property of the Entity PurchaseCost</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CBool(GetValue(CInt(PurchaseCostFieldIndex.BlnVoid), True))
			End Get
			Set(ByVal value As System.Boolean)
				SetValue(CInt(PurchaseCostFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>The SintRecVer property of the Entity PurchaseCost</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CShort(GetValue(CInt(PurchaseCostFieldIndex.SintRecVer), True))
			End Get
			Set(ByVal value As System.Int16)
				SetValue(CInt(PurchaseCostFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>The DtmDateEntered property of the Entity PurchaseCost</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(GetValue(CInt(PurchaseCostFieldIndex.DtmDateEntered), True))
			End Get
			Set(ByVal value As System.DateTime)
				SetValue(CInt(PurchaseCostFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>The StrUserName property of the Entity PurchaseCost</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrUserName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>The StrTerminalName property of the Entity PurchaseCost</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrTerminalName), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>The StrVer property of the Entity PurchaseCost</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(GetValue(CInt(PurchaseCostFieldIndex.StrVer), True))
			End Get
			Set(ByVal value As System.String)
				SetValue(CInt(PurchaseCostFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary> The Currency entity using the relation PurchaseCostEntity.StrCurrencyId -  CurrencyEntity.StrCurrencyId </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(false)
			End Get
			Set (ByVal value As CurrencyEntity)
				' While deserializing, the link is made here directly, without calling into the
				' related entity.
				If IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					' Nothing unlinks through the entity currently linked. With nothing linked,
					' the assignment has no effect.
					If value Is Nothing Then
						If _currency IsNot Nothing Then
							_currency.UnsetRelatedEntity(Me, "PurchaseCost")
						End If
					Else
						' The link is requested from the related entity rather than stored here.
						' Assigning the instance that is already linked does nothing.
						If _currency IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseCost")
						End If
					End If
				End If
			End Set  
		End Property
			
		''' <summary> Gets and sets the lazy loading flag for the Currency entity. If set to true, the entity is lazy loaded when requested. If set to false, no lazy loading occurs when the entity is requested.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set
				_alwaysFetchCurrency = Value
			End Set
		End Property
		
		''' <summary> Gets / sets value indicating whether the Currency entity was already fetched and so doesn't have to be refetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set
				' Only a change from True to False drops the cached entity, so that the next read
				' fetches. Setting True keeps whatever is held.
				If _alreadyFetchedCurrency AndAlso not Value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = Value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether the Currency property should return a new, empty entity if it was not found.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_currencyReturnsNewIfNotFound = Value
			End Set
		End Property  		


		''' <summary> The Purchase entity using the relation PurchaseCostEntity.StrPurchaseId -  PurchaseEntity.StrPurchaseId </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Purchase() As PurchaseEntity
			Get
				Return GetSinglePurchase(false)
			End Get
			Set (ByVal value As PurchaseEntity)
				' Same setter rules as Currency: direct link while deserializing, otherwise linked
				' or unlinked through the related entity.
				If IsDeserializing Then
					SetupSyncPurchase(value)
				Else
					If value Is Nothing Then
						If _purchase IsNot Nothing Then
							_purchase.UnsetRelatedEntity(Me, "PurchaseCost")
						End If
					Else
						If _purchase IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseCost")
						End If
					End If
				End If
			End Set  
		End Property
			
		''' <summary> Gets and sets the lazy loading flag for the Purchase entity. If set to true, the entity is lazy loaded when requested. If set to false, no lazy loading occurs when the entity is requested.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPurchase() As Boolean
			Get
				Return _alwaysFetchPurchase
			End Get
			Set
				_alwaysFetchPurchase = Value
			End Set
		End Property
		
		''' <summary> Gets / sets value indicating whether the Purchase entity was already fetched and so doesn't have to be refetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPurchase() As Boolean
			Get
				Return _alreadyFetchedPurchase
			End Get
			Set
				' Only a change from True to False drops the cached entity, so that the next read
				' fetches.
				If _alreadyFetchedPurchase AndAlso not Value Then
					_purchase = Nothing
				End If
				_alreadyFetchedPurchase = Value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether the Purchase property should return a new, empty entity if it was not found.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property PurchaseReturnsNewIfNotFound() As Boolean
			Get
				Return _purchaseReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_purchaseReturnsNewIfNotFound = Value
			End Set
		End Property  		


		''' <summary> The PurchaseCostType entity using the relation PurchaseCostEntity.StrPurchaseCostTypeId -  PurchaseCostTypeEntity.StrPurchaseCostTypeId </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property PurchaseCostType() As PurchaseCostTypeEntity
			Get
				Return GetSinglePurchaseCostType(false)
			End Get
			Set (ByVal value As PurchaseCostTypeEntity)
				' Same setter rules as Currency: direct link while deserializing, otherwise linked
				' or unlinked through the related entity.
				If IsDeserializing Then
					SetupSyncPurchaseCostType(value)
				Else
					If value Is Nothing Then
						If _purchaseCostType IsNot Nothing Then
							_purchaseCostType.UnsetRelatedEntity(Me, "PurchaseCost")
						End If
					Else
						If _purchaseCostType IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseCost")
						End If
					End If
				End If
			End Set  
		End Property
			
		''' <summary> Gets and sets the lazy loading flag for the PurchaseCostType entity. If set to true, the entity is lazy loaded when requested. If set to false, no lazy loading occurs when the entity is requested.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPurchaseCostType() As Boolean
			Get
				Return _alwaysFetchPurchaseCostType
			End Get
			Set
				_alwaysFetchPurchaseCostType = Value
			End Set
		End Property
		
		''' <summary> Gets / sets value indicating whether the PurchaseCostType entity was already fetched and so doesn't have to be refetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPurchaseCostType() As Boolean
			Get
				Return _alreadyFetchedPurchaseCostType
			End Get
			Set
				' Only a change from True to False drops the cached entity, so that the next read
				' fetches.
				If _alreadyFetchedPurchaseCostType AndAlso not Value Then
					_purchaseCostType = Nothing
				End If
				_alreadyFetchedPurchaseCostType = Value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether the PurchaseCostType property should return a new, empty entity if it was not found.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property PurchaseCostTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _purchaseCostTypeReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_purchaseCostTypeReturnsNewIfNotFound = Value
			End Set
		End Property  		


		''' <summary> The Vendor entity using the relation PurchaseCostEntity.StrVendorId -  VendorEntity.StrVendorId </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return GetSingleVendor(false)
			End Get
			Set (ByVal value As VendorEntity)
				' Same setter rules as Currency: direct link while deserializing, otherwise linked
				' or unlinked through the related entity.
				If IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If _vendor IsNot Nothing Then
							_vendor.UnsetRelatedEntity(Me, "PurchaseCost")
						End If
					Else
						If _vendor IsNot value Then
							value.SetRelatedEntity(Me, "PurchaseCost")
						End If
					End If
				End If
			End Set  
		End Property
			
		''' <summary> Gets and sets the lazy loading flag for the Vendor entity. If set to true, the entity is lazy loaded when requested. If set to false, no lazy loading occurs when the entity is requested.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return _alwaysFetchVendor
			End Get
			Set
				_alwaysFetchVendor = Value
			End Set
		End Property
		
		''' <summary> Gets / sets value indicating whether the Vendor entity was already fetched and so doesn't have to be refetched</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return _alreadyFetchedVendor
			End Get
			Set
				' Only a change from True to False drops the cached entity, so that the next read
				' fetches.
				If _alreadyFetchedVendor AndAlso not Value Then
					_vendor = Nothing
				End If
				_alreadyFetchedVendor = Value
			End Set
		End Property
		''' <summary>Gets / sets a value indicating whether the Vendor property should return a new, empty entity if it was not found.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return _vendorReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_vendorReturnsNewIfNotFound = Value
			End Set
		End Property  		


		<System.Xml.Serialization.XmlIgnore> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		<System.Xml.Serialization.XmlIgnore> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<System.ComponentModel.Browsable(False)> _
		<System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.PurchaseCostEntity)
			End Get
		End Property

		''' <summary>Member names of the related entity properties of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must equal the names handled in GetRelationsForField,
			''' SetRelatedEntity, SetRelatedEntityProperty and UnsetRelatedEntity.
			''' </summary>
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Purchase As String = "Purchase"
			Public Shared ReadOnly PurchaseCostType As String = "PurchaseCostType"
			Public Shared ReadOnly Vendor As String = "Vendor"

			''' <summary>
			''' Private constructor: the class only holds shared names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

#Region "Custom Property Hashtable Setup"


#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
