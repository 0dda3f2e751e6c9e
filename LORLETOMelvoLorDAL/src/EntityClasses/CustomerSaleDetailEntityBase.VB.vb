Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the CustomerSaleDetailEntity class which is mapped onto the 'CustomerSaleDetail' table.
	''' </summary>
	<System.Serializable()> _
	Public MustInherit Class CustomerSaleDetailEntityBase
		Inherits CommonEntityBase		

#Region "Class Member Declarations"
		Private WithEvents _customerSale As CustomerSaleEntity
		Private _alwaysFetchCustomerSale, _alreadyFetchedCustomerSale, _customerSaleReturnsNewIfNotFound As Boolean  
		Private WithEvents _inventoryItem As InventoryItemEntity
		Private _alwaysFetchInventoryItem, _alreadyFetchedInventoryItem, _inventoryItemReturnsNewIfNotFound As Boolean  
		''' <summary>
		''' Shared by every instance and by derived types. Changes to these dictionaries apply to
		''' all of them.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>
		''' Runs once per AppDomain, before any instance or shared member of this type is used.
		''' </summary>
		Shared Sub New() 
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or derived classes. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Each field name maps to its own empty dictionary. The keys must match the entity's
			' field names.
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrCustomerSaleId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntLineNo", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrProductId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("StrUnitAbbreviation", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecQty", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecSalesPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecCostPrice", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)
			_fieldsCustomProperties.Add("DecDiscount", fieldHashtable)
		End Sub


#End Region
	
	
#Region "Constructors"
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
			Me.InitClassEmpty(Nothing)
		End Sub
				
		''' <summary>CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		Public Sub New(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32)
			' Constructing with a key hits the database immediately. A missing row leaves the
			' instance new rather than raising an error.
			MyBase.New()
			Me.InitClassFetch(strCustomerSaleId, intLineNo, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strCustomerSaleId, intLineNo, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="validator">The custom validator object for this CustomerSaleDetailEntity</param>
		Public Sub New(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strCustomerSaleId, intLineNo, validator, Nothing)
		End Sub
				
		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' Related entities and flags are restored from the keys written by GetObjectData. The
			' AfterSave handler is attached only when a related entity was present.
			_customerSale = CType(info.GetValue("_customerSale", GetType(CustomerSaleEntity)), CustomerSaleEntity)
			If Not _customerSale Is Nothing Then
				AddHandler _customerSale.AfterSave, AddressOf OnEntityAfterSave
			End If
			_customerSaleReturnsNewIfNotFound = info.GetBoolean("_customerSaleReturnsNewIfNotFound")
			_alwaysFetchCustomerSale = info.GetBoolean("_alwaysFetchCustomerSale")
			_alreadyFetchedCustomerSale = info.GetBoolean("_alreadyFetchedCustomerSale")
			_inventoryItem = CType(info.GetValue("_inventoryItem", GetType(InventoryItemEntity)), InventoryItemEntity)
			If Not _inventoryItem Is Nothing Then
				AddHandler _inventoryItem.AfterSave, AddressOf OnEntityAfterSave
			End If
			_inventoryItemReturnsNewIfNotFound = info.GetBoolean("_inventoryItemReturnsNewIfNotFound")
			_alwaysFetchInventoryItem = info.GetBoolean("_alwaysFetchInventoryItem")
			_alreadyFetchedInventoryItem = info.GetBoolean("_alreadyFetchedInventoryItem")
			' Runs after the related members are restored, so the base fixup sees them in place.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())


			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
#End Region
					
		''' <summary>
		''' Runs when a foreign key field is changed directly. The related instance is detached and
		''' the related entity is signalled. The FK field is not reset, since it already holds the
		''' new value. The fetched flag is cleared so the next access lazily loads the entity
		''' matching the new key.
		''' </summary>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case fieldIndex
				Case CType(CustomerSaleDetailFieldIndex.StrCustomerSaleId, Integer)
					DesetupSyncCustomerSale(True, False)
					_alreadyFetchedCustomerSale = False
				Case CType(CustomerSaleDetailFieldIndex.StrProductId, Integer)
					DesetupSyncInventoryItem(True, False)
					_alreadyFetchedInventoryItem = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
	
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a related entity counts as fetched exactly when one was present
			' in the XML. This prevents an immediate lazy reload that would overwrite it.
			_alreadyFetchedCustomerSale = (_customerSale IsNot Nothing)
			_alreadyFetchedInventoryItem = (_inventoryItem IsNot Nothing)


			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection
			Return CustomerSaleDetailEntity.GetRelationsForField(fieldName)
		End Function

		''' <summary>
		''' An unknown field name yields an empty collection, not Nothing.
		''' </summary>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = new RelationCollection()
			Select Case fieldName
				Case "CustomerSale"
					toReturn.Add(CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId)
				Case "InventoryItem"
					toReturn.Add(CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>Serializes the related entities and the fetch flags of this entity, then the entity itself.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData_Start
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			Dim entity As IEntity = Nothing
			Dim collection As IEntityCollection = Nothing
			
			entity = Nothing
			' An entity marked for deletion serializes Nothing in place of its related entities.
			' The three flags are still written.
			If Not Me.MarkedForDeletion Then
				entity = _customerSale
			End If
			' Key names must match those read in the deserialization constructor, or
			' GetValue/GetBoolean fails when reading the stream.
			info.AddValue("_customerSale", entity)
			info.AddValue("_customerSaleReturnsNewIfNotFound", _customerSaleReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomerSale", _alwaysFetchCustomerSale)
			info.AddValue("_alreadyFetchedCustomerSale", _alreadyFetchedCustomerSale)
			
			entity = Nothing
			If Not Me.MarkedForDeletion Then
				entity = _inventoryItem
			End If
			info.AddValue("_inventoryItem", entity)
			info.AddValue("_inventoryItemReturnsNewIfNotFound", _inventoryItemReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchInventoryItem", _alwaysFetchInventoryItem)
			info.AddValue("_alreadyFetchedInventoryItem", _alreadyFetchedInventoryItem)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData_End1
			' __LLBLGENPRO_USER_CODE_REGION_END
			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectData_End2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the propertyname specified is "Blah" the property is called Blah or AddToBlah, depending on the type of the Blah property.</summary>
		''' <param name="propertyName">Name of the property toset the related entity to.</param>
		''' <param name="entity">Entity to set as related entity.</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CustomerSale"
					' The flag is set before the property is assigned because
					' SetupSyncCustomerSale passes the current flag value into the sync setup.
					' Reversing the two lines would register the prefetched entity as not yet
					' fetched.
					_alreadyFetchedCustomerSale = True
					Me.CustomerSale = CType(entity, CustomerSaleEntity)
				Case "InventoryItem"
					' Set before the assignment for the same reason as CustomerSale: the flag
					' value is passed into SetupSyncInventoryItem.
					_alreadyFetchedInventoryItem = True
					Me.InventoryItem = CType(entity, InventoryItemEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets up the sync logic for the related entity of the field specified.</summary>
		''' <param name="relatedEntity">The related entity.</param>
		''' <param name="fieldName">Name of the navigator field.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String) 
			Select Case fieldName
				Case "CustomerSale"
					SetupSyncCustomerSale(relatedEntity)
				Case "InventoryItem"
					SetupSyncInventoryItem(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for the related entity of the field specified.</summary>
		''' <param name="relatedEntity">The related entity.</param>
		''' <param name="fieldName">Name of the navigator field.</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true then the related entity will be signalled with an addToCollection. This parameter has no meaning for a manytoone relation.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CustomerSale"
					' Called from the related entity's side, so it is not signalled back, which
					' would recurse. The FK field pointing to it is reset.
					DesetupSyncCustomerSale(False, True)
				Case "InventoryItem"
					DesetupSyncInventoryItem(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entity objects which have to be stored BEFORE this entity can be persisted.</summary>
		''' <returns>List of IEntity instances</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This entity reports no entities in this list.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function
		
		''' <summary>
		''' Gets a list of all entity objects which have to be stored AFTER this entity has been persisted.
		''' </summary>
		''' <returns>List with all entities this entity depends on</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Both m:1 targets are listed when set. An unset navigator contributes nothing, so a
			' fresh line returns an empty list.
			If Not _customerSale Is Nothing Then
				toReturn.Add(_customerSale)
			End If
			If Not _inventoryItem Is Nothing Then
				toReturn.Add(_inventoryItem)
			End If
			Return toReturn
		End Function
		
		''' <summary>Gets a list of all entity collections stored as member variables in this entity. Only 1:n related collections are returned.</summary>
		''' <returns>List of IEntityCollection objects</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity holds no 1:n collections, so the list is always empty.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function
					
		''' <summary>Fetches the contents of this instance from persistent storage using the primary key</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32) As Boolean 
			Return FetchUsingPK(strCustomerSaleId, intLineNo, CType(Nothing, IPrefetchPath), Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this instance from persistent storage using the primary key</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean 
			Return FetchUsingPK(strCustomerSaleId, intLineNo, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this instance from persistent storage using the primary key</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean 
			Return Fetch(strCustomerSaleId, intLineNo, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this instance using a specific context instance, but will omit any field mentioned in ExcludedIncludedFields.</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		''' <param name="contextToUse">Context to use for retrieval</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			Return Fetch(strCustomerSaleId, intLineNo, prefetchPathToUse, contextToUse, excludedIncludedFields)		
		End Function

		''' <summary>
		''' Refetches this entity using the passive PK value stored in the field objects of this entity. 
		''' Any changes in the entity are discarded
		''' </summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the PK values currently held in the fields and discards unsaved changes to the
			' other fields.
			Return Fetch(StrCustomerSaleId, IntLineNo, Nothing, Nothing, Nothing)


			' __LLBLGENPRO_USER_CODE_REGION_START Refetch
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function

		''' <summary>Tests if the original field value is NULL for field with fieldindex specified</summary>
		''' <param name="fieldIndex">Fieldindex.</param>
		''' <returns></returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerSaleDetailFieldIndex) As Boolean
			' Reads the IsNull flag of the stored field object, not the value currently set.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the current field value is NULL for field with fieldindex specified</summary>
		''' <param name="fieldIndex">Fieldindex.</param>
		''' <returns></returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerSaleDetailFieldIndex) As Boolean
			' Checks the current value, which may differ from the original after an edit.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function				
						
		''' <summary>Gets all relations of this entity.</summary>
		''' <returns>A list with relations</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return New CustomerSaleDetailRelations().GetAllRelations()

			' __LLBLGENPRO_USER_CODE_REGION_START GetAllRelations
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
										
		''' <summary>Retrieves the related entity of type 'CustomerSaleEntity' which is an m:1 or 1:1 relation. Does not work for 1:1 as it's impossible to discriminate between a PK/FK relation or an unique FK / PK relation.</summary>
		''' <returns>Fetched entity of type 'CustomerSaleEntity'</returns>
		Public Overridable Function GetSingleCustomerSale() As CustomerSaleEntity 
			Return GetSingleCustomerSale(false)
		End Function

		''' <summary>Retrieves the related entity of type 'CustomerSaleEntity' which is an m:1 or 1:1 relation. Does not work for 1:1 as it's impossible to discriminate between a PK/FK relation or an unique FK / PK relation.</summary>
		''' <returns>Fetched entity of type 'CustomerSaleEntity'</returns>
		Public Overridable Function GetSingleCustomerSale(ByVal forceFetch As Boolean) As CustomerSaleEntity 
			' A fetch runs only when the entity is not yet loaded, or forceFetch or AlwaysFetch is
			' set. It never runs while serializing, deserializing or in design mode, so reading
			' the navigator during those phases returns the current reference unchanged.
			If ( (Not _alreadyFetchedCustomerSale) Or forceFetch Or _alwaysFetchCustomerSale) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' determine whether the related entity should be fetched lazily
				Dim shouldFetch As Boolean = CheckIfLazyLoadingShouldOccur(CustomerSaleDetailEntity.Relations.CustomerSaleEntityUsingStrCustomerSaleId)
				Dim newEntity As CustomerSaleEntity = New CustomerSaleEntity()
 
				' The probe instance joins this entity's transaction so its fetch reads inside the
				' same transaction. It is taken out again below if nothing was fetched.
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim wasFetched As Boolean = False 
				If shouldFetch Then
					' Keyed on StrCustomerSaleId alone, the single FK column of this relation.
					wasFetched = newEntity.FetchUsingPK(Me.StrCustomerSaleId )
				End If
				If wasFetched Then
					' There is a different instance in the context if it 
					' was already in the context. Get that instance now.
					If Me.ActiveContext IsNot Nothing Then
						' With an active context, the instance already held by the context is used
						' instead of the probe. This keeps one object per row within that context.
						newEntity = CType(Me.ActiveContext.Get(newEntity), CustomerSaleEntity)
					End If
					Me.CustomerSale = newEntity
				ElseIf Me.CustomerSaleReturnsNewIfNotFound Then
					' didn't find it in the database, create a new one and set it.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (_customerSale Is Nothing)) Then
						' if shouldFetch is false then we didn't fetch the requested entity from the database, but have determined that it should already have
						' been fetched. In that case, customersale is out of sync with this instance and will now get the loaded instance. If we would have
						' executed the fetch, having a new instance is out of align, so we won't do that
						Me.CustomerSale = newEntity
					End If
				Else
					' not found in the database and IsNewIfNotFound is false, remove the current (if set) related entity
					Me.CustomerSale = Nothing
				End If
				' The flag records only a real database hit. When the row is missing, the flag
				' stays False even if an empty instance was assigned above, so the next access
				' tries the fetch again.
				_alreadyFetchedCustomerSale = wasFetched
				' Unfetched probe instances are removed from the transaction so it does not keep a
				' never-loaded entity.
				If Me.ParticipatesInTransaction AndAlso Not wasFetched Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _customerSale
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is an m:1 or 1:1 relation. Does not work for 1:1 as it's impossible to discriminate between a PK/FK relation or an unique FK / PK relation.</summary>
		''' <returns>Fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem() As InventoryItemEntity 
			Return GetSingleInventoryItem(false)
		End Function

		''' <summary>Retrieves the related entity of type 'InventoryItemEntity' which is an m:1 or 1:1 relation. Does not work for 1:1 as it's impossible to discriminate between a PK/FK relation or an unique FK / PK relation.</summary>
		''' <returns>Fetched entity of type 'InventoryItemEntity'</returns>
		Public Overridable Function GetSingleInventoryItem(ByVal forceFetch As Boolean) As InventoryItemEntity 
			' Same lazy-load guard as GetSingleCustomerSale: no fetch while serializing,
			' deserializing or in design mode.
			If ( (Not _alreadyFetchedInventoryItem) Or forceFetch Or _alwaysFetchInventoryItem) AndAlso (Not Me.IsSerializing) AndAlso (Not Me.IsDeserializing) AndAlso (Not Me.InDesignMode) Then
				' determine whether the related entity should be fetched lazily
				Dim shouldFetch As Boolean = CheckIfLazyLoadingShouldOccur(CustomerSaleDetailEntity.Relations.InventoryItemEntityUsingStrProductId)
				Dim newEntity As InventoryItemEntity = New InventoryItemEntity()
 
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim wasFetched As Boolean = False 
				If shouldFetch Then
					' Keyed on StrProductId alone, the single FK column of this relation.
					wasFetched = newEntity.FetchUsingPK(Me.StrProductId )
				End If
				If wasFetched Then
					' There is a different instance in the context if it 
					' was already in the context. Get that instance now.
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), InventoryItemEntity)
					End If
					Me.InventoryItem = newEntity
				ElseIf Me.InventoryItemReturnsNewIfNotFound Then
					' didn't find it in the database, create a new one and set it.
					If shouldFetch OrElse ((Not shouldFetch) AndAlso (_inventoryItem Is Nothing)) Then
						' if shouldFetch is false then we didn't fetch the requested entity from the database, but have determined that it should already have
						' been fetched. In that case, inventoryitem is out of sync with this instance and will now get the loaded instance. If we would have
						' executed the fetch, having a new instance is out of align, so we won't do that
						Me.InventoryItem = newEntity
					End If
				Else
					' not found in the database and IsNewIfNotFound is false, remove the current (if set) related entity
					Me.InventoryItem = Nothing
				End If
				' Recorded as fetched only on a database hit; a not-found retries on the next
				' access.
				_alreadyFetchedInventoryItem = wasFetched
				If Me.ParticipatesInTransaction AndAlso Not wasFetched Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _inventoryItem
		End Function


		''' <summary>
		''' Related entities are moved into this entity's context so lookups through it resolve to
		''' the same instances.
		''' </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not _customerSale Is Nothing Then
				_customerSale.ActiveContext = Me.ActiveContext
			End If
			If Not _inventoryItem Is Nothing Then
				_inventoryItem.ActiveContext = Me.ActiveContext
			End If


			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContext
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		Protected Overrides Function InsertEntity() As Boolean  
			' A new DAO instance is created for each insert, run in this entity's transaction when
			' one is active.
			Dim dao As CustomerSaleDetailDAO = CType(CreateDAOInstance(), CustomerSaleDetailDAO)
			return dao.AddNew(Fields, Transaction)
		End Function

		Protected Overrides Function UpdateEntity() As Boolean  
			Dim dao As CustomerSaleDetailDAO = CType(CreateDAOInstance(), CustomerSaleDetailDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function

		''' <summary>
		''' The update is made only where the row also satisfies updateRestriction.
		''' </summary>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerSaleDetailDAO = CType(CreateDAOInstance(), CustomerSaleDetailDAO)
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomDAOMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary>Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			' Fields are created before IsNew is set, so the empty entity starts new, with no key
			' values.
			Me.Fields = CreateFields()
			Me.IsNew = true
			

			' new fields initialization
			Me.Validator = validatorToUse
			InitClassMembers()
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub

		''' <summary>Initializes the Fields property for this instance</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.CustomerSaleDetailEntity)
		End Function

		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>
		''' Gets the related data of this entity in a hashtable. Hashtable Key is the name of the property mapped onto the field which holds the name of the related data entity.
		''' </summary>
		''' <returns>Hashtable with related data objects of this object</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Both keys are always present; a value is Nothing when that navigator is not loaded
			' or set.
			toReturn.Add("CustomerSale", _customerSale)
			toReturn.Add("InventoryItem", _inventoryItem)
			Return toReturn
		End Function
		
		''' <summary>Initializes the class with the passed in values as PK values</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="validator">The validator object for this CustomerSaleDetailEntity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Members are reset before the fields are created and the fetch runs.
			InitClassMembers()
			Me.Fields = CreateFields()

			' A key with no row leaves IsNew True, with the passed PK values already placed in the
			' fields by Fetch.
			Dim wasSuccesful As Boolean = Fetch(strCustomerSaleId, intLineNo, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not wasSuccesful

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
		
			OnInitialized()
		End Sub


		''' <summary>Initializes the member collections/arrays/etc which are application defined in this entity</summary>
		Private Sub InitClassMembers()
			_customerSale = Nothing			
			' With these defaults, reading CustomerSale on a line whose sale row is missing yields
			' an empty new CustomerSaleEntity, not Nothing.
			_customerSaleReturnsNewIfNotFound = True
			_alwaysFetchCustomerSale = False
			_alreadyFetchedCustomerSale = False
			_inventoryItem = Nothing			
			' Defaults to returning an empty InventoryItemEntity when the product row is missing.
			_inventoryItemReturnsNewIfNotFound = True
			_alwaysFetchInventoryItem = False
			_alreadyFetchedInventoryItem = False

			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Removes the sync logic for member _customerSale</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCustomerSale(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The related entity is signalled only when requested, and only the FK field at
			' StrCustomerSaleId is reset. The member is cleared afterwards either way.
			Me.PerformDesetupSyncRelatedEntity(_customerSale, New PropertyChangedEventHandler(AddressOf OnCustomerSalePropertyChanged), "CustomerSale", CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId, true, signalRelatedEntity, "CustomerSaleDetail", resetFKFields, new Integer() { CInt(CustomerSaleDetailFieldIndex.StrCustomerSaleId) } )		
			_customerSale = Nothing
		End Sub

		''' <summary>setups the sync logic for member _customerSale</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomerSale(ByVal relatedEntity As IEntity)
			' Re-assigning the same instance returns early, so an existing sync is not torn down
			' and rebuilt.
			If _customerSale Is relatedEntity Then
				return
			End If
			' The previous related entity is detached first, signalled, and its FK field reset,
			' before the new one is stored and synced.
			DesetupSyncCustomerSale(True, True)
			_customerSale = CType(relatedEntity, CustomerSaleEntity)
			Me.PerformSetupSyncRelatedEntity( _customerSale, New PropertyChangedEventHandler( AddressOf OnCustomerSalePropertyChanged ), "CustomerSale", CustomerSaleDetailEntityBase.Relations.CustomerSaleEntityUsingStrCustomerSaleId, true, _alreadyFetchedCustomerSale, New String() { } )
		End Sub

		''' <summary>Handles property change notifications which are sent from within the related entity</summary>
		''' <param name="sender">sender of this event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnCustomerSalePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the related sale triggers work here. The handler exists so that sync
			' setup and teardown have a delegate to attach and detach.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _inventoryItem</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncInventoryItem(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Only the FK field at StrProductId is reset on request, and the member is cleared
			' afterwards either way.
			Me.PerformDesetupSyncRelatedEntity(_inventoryItem, New PropertyChangedEventHandler(AddressOf OnInventoryItemPropertyChanged), "InventoryItem", CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, true, signalRelatedEntity, "CustomerSaleDetail", resetFKFields, new Integer() { CInt(CustomerSaleDetailFieldIndex.StrProductId) } )		
			_inventoryItem = Nothing
		End Sub

		''' <summary>setups the sync logic for member _inventoryItem</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncInventoryItem(ByVal relatedEntity As IEntity)
			' Same-instance assignment returns early, as for CustomerSale.
			If _inventoryItem Is relatedEntity Then
				return
			End If
			' The old InventoryItem is detached and the StrProductId FK field reset before the new
			' one is wired.
			DesetupSyncInventoryItem(True, True)
			_inventoryItem = CType(relatedEntity, InventoryItemEntity)
			Me.PerformSetupSyncRelatedEntity( _inventoryItem, New PropertyChangedEventHandler( AddressOf OnInventoryItemPropertyChanged ), "InventoryItem", CustomerSaleDetailEntityBase.Relations.InventoryItemEntityUsingStrProductId, true, _alreadyFetchedInventoryItem, New String() { } )
		End Sub

		''' <summary>Handles property change notifications which are sent from within the related entity</summary>
		''' <param name="sender">sender of this event</param>
		''' <param name="e">event arguments</param>
		Private Sub OnInventoryItemPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the related item triggers work here; the handler serves only for
			' attaching and detaching.
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


		''' <summary>Fetches the contents of this instance from persistent storage using the primary key values specified.</summary>
		''' <param name="strCustomerSaleId">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="intLineNo">PK value for CustomerSaleDetail which data should be fetched into this CustomerSaleDetail object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use or Nothing, which has the same effect as passing an empty path.</param>
		''' <param name="contextToUse">The context to use or Nothing for the actual entity's context.</param>
		''' <param name="excludedIncludedFields">The exclude include field list to use during fetch, or Nothing if no fields are to be excluded.</param>
		''' <returns>true if fetch was successful, false otherwise.</returns>
		Private Function Fetch(ByVal strCustomerSaleId As System.String, ByVal intLineNo As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			Try
				OnFetch()
				
				Dim dao As IDao = CreateDAOInstance()

				Fields(CInt(CustomerSaleDetailFieldIndex.StrCustomerSaleId)).ForcedCurrentValueWrite(strCustomerSaleId)
				Fields(CInt(CustomerSaleDetailFieldIndex.IntLineNo)).ForcedCurrentValueWrite(intLineNo)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row returns False rather than throwing. Success means the fields ended
				' in the Fetched state.
				return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO call throws.
				OnFetchComplete()

			End Try
		End Function


		''' <summary>Creates the DAO instance for this type</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao 
			Return DAOFactory.CreateCustomerSaleDetailDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns></returns>
		protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return new CustomerSaleDetailEntityFactory()
		End Function


		' __LLBLGENPRO_USER_CODE_REGION_START AdditionalMethods
		' __LLBLGENPRO_USER_CODE_REGION_END


		''' <summary>Class to provide direct global access to a specific auto-generated relation</summary>
		Public Shared ReadOnly Property Relations() As CustomerSaleDetailRelations
			Get
				' Returns a new relations object on every call.
				return new CustomerSaleDetailRelations()
			End Get
		End Property


		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerSale' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSale() As IPrefetchPathElement 
			Get
				' Takes the first relation returned for "CustomerSale". The name must match a case
				' in GetRelationsForField, otherwise the collection is empty and indexing it
				' throws.
				return new PrefetchPathElement( new CustomerSaleCollection(), CType(GetRelationsForField("CustomerSale")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerSaleDetailEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerSale", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'InventoryItem' for this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathInventoryItem() As IPrefetchPathElement 
			Get
				' Takes the first relation returned for "InventoryItem", which must match a case
				' in GetRelationsForField.
				return new PrefetchPathElement( new InventoryItemCollection(), CType(GetRelationsForField("InventoryItem")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerSaleDetailEntity), CInt(EntityType.InventoryItemEntity), 0, Nothing, Nothing, Nothing, "InventoryItem", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne )
			End Get
		End Property
		

		''' <summary>The name of this entity type.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String 
			Get
				Return "CustomerSaleDetailEntity"
			End Get
		End Property

		''' <summary>The custom properties for this entity type.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				Return CustomerSaleDetailEntity.CustomProperties
			End Get
		End Property

		''' <summary>The custom properties for the type of this entity instance.</summary>
		Public Shared ReadOnly Property CustomProperties As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property
		
		''' <summary>The custom properties per field for this entity.</summary>
		<Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return CustomerSaleDetailEntity.FieldsCustomProperties
			End Get
		End Property

		''' <summary>The custom properties per field for this entity.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'CntId'. This property is read-only.</summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' No setter; the value comes only from the database.
				Return CType(GetValue(CustomerSaleDetailFieldIndex.CntId, True), Integer)
			End Get
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'StrCustomerSaleId'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property StrCustomerSaleId() As String
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.StrCustomerSaleId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerSaleDetailFieldIndex.StrCustomerSaleId, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'IntLineNo'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property IntLineNo() As Integer
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.IntLineNo, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CustomerSaleDetailFieldIndex.IntLineNo, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'IntSort'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property IntSort() As Integer
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.IntSort, True), Integer)
			End Get
			Set(ByVal value As Integer)
				SetValue(CustomerSaleDetailFieldIndex.IntSort, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'StrProductId'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property StrProductId() As String
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.StrProductId, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerSaleDetailFieldIndex.StrProductId, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'StrUnitAbbreviation'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property StrUnitAbbreviation() As String
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.StrUnitAbbreviation, True), String)
			End Get
			Set(ByVal value As String)
				SetValue(CustomerSaleDetailFieldIndex.StrUnitAbbreviation, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'DecQty'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property DecQty() As Double
			Get
				' Quantity and amounts are exposed as Double, so values such as 0.1 are held only
				' approximately in binary floating point.
				Return CType(GetValue(CustomerSaleDetailFieldIndex.DecQty, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerSaleDetailFieldIndex.DecQty, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'DecSalesPrice'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property DecSalesPrice() As Double
			Get
				' Double, like DecQty; decimal fractions are approximate.
				Return CType(GetValue(CustomerSaleDetailFieldIndex.DecSalesPrice, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerSaleDetailFieldIndex.DecSalesPrice, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'DecCostPrice'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property DecCostPrice() As Double
			Get
				Return CType(GetValue(CustomerSaleDetailFieldIndex.DecCostPrice, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerSaleDetailFieldIndex.DecCostPrice, value, True)
			End Set
		End Property
		
		''' <summary>Represents the field mapped onto the database field 'DecDiscount'. This property has a public setter: in inheriting classes set type to 'new'</summary>
		Public Overridable Property DecDiscount() As Double
			Get
				' Double, like the other amount fields.
				Return CType(GetValue(CustomerSaleDetailFieldIndex.DecDiscount, True), Double)
			End Get
			Set(ByVal value As Double)
				SetValue(CustomerSaleDetailFieldIndex.DecDiscount, value, True)
			End Set
		End Property


		''' <summary>Represents the navigator which is mapped onto the association 'CustomerSaleDetail.CustomerSale - CustomerSale.CustomerSaleDetail (many-to-one)'</summary>
		<Browsable(false)> _
		Public Overridable Property CustomerSale() As CustomerSaleEntity 
			Get
				' Reading the navigator may trigger a database fetch.
				return GetSingleCustomerSale(false)
			End Get
			Set
				' During deserialization the reference is wired directly. Otherwise this setter
				' never assigns _customerSale itself; the link or unlink is left to the related
				' entity's SetRelatedEntity or UnsetRelatedEntity.
				If Me.IsDeserializing Then
					SetupSyncCustomerSale(value)
				Else
					If value Is Nothing Then
						If Not _customerSale Is Nothing Then
							_customerSale.UnsetRelatedEntity(Me, "CustomerSaleDetail")
						End If
					Else
						' Assigning the instance already held is a no-op.
						If _customerSale IsNot value Then
							value.SetRelatedEntity(Me, "CustomerSaleDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for CustomerSale. When set to true, CustomerSale is always refetched from the persistent storage.
		''' When set to false, the data is only fetched the first time CustomerSale is accessed.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCustomerSale() As Boolean
			Get
				return _alwaysFetchCustomerSale
			End Get
			Set
				_alwaysFetchCustomerSale = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether CustomerSale has already been fetched. Setting this property to false when CustomerSale has been fetched
		''' will clear the CustomerSale reference, so it is fetched again on the next access.</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCustomerSale() As Boolean
			Get
				return _alreadyFetchedCustomerSale
			End Get
			Set
				' Only a True-to-False change drops the held reference, forcing a fetch on next
				' access. Setting True, or False when already False, leaves the reference as it
				' is.
				If _alreadyFetchedCustomerSale AndAlso Not value Then
					_customerSale = Nothing
				End If
				_alreadyFetchedCustomerSale = value
			End Set
		End Property

		''' <summary>When set to true and _customerSale is Nothing calls to GetSingleCustomerSale will return a new empty instance of CustomerSale instead of Nothing</summary>
		<Browsable(false)> _
		Public Property CustomerSaleReturnsNewIfNotFound() As Boolean
			Get
				Return _customerSaleReturnsNewIfNotFound
			End Get
			Set
				_customerSaleReturnsNewIfNotFound = value
			End Set
		End Property
	

		''' <summary>Represents the navigator which is mapped onto the association 'CustomerSaleDetail.InventoryItem - InventoryItem.CustomerSaleDetail (many-to-one)'</summary>
		<Browsable(false)> _
		Public Overridable Property InventoryItem() As InventoryItemEntity 
			Get
				' Reading the navigator may trigger a database fetch.
				return GetSingleInventoryItem(false)
			End Get
			Set
				' Same rule as CustomerSale: direct wiring only while deserializing; otherwise the
				' change goes through the related entity.
				If Me.IsDeserializing Then
					SetupSyncInventoryItem(value)
				Else
					If value Is Nothing Then
						If Not _inventoryItem Is Nothing Then
							_inventoryItem.UnsetRelatedEntity(Me, "CustomerSaleDetail")
						End If
					Else
						If _inventoryItem IsNot value Then
							value.SetRelatedEntity(Me, "CustomerSaleDetail")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for InventoryItem. When set to true, InventoryItem is always refetched from the persistent storage.
		''' When set to false, the data is only fetched the first time InventoryItem is accessed.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchInventoryItem() As Boolean
			Get
				return _alwaysFetchInventoryItem
			End Get
			Set
				_alwaysFetchInventoryItem = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether InventoryItem has already been fetched. Setting this property to false when InventoryItem has been fetched
		''' will clear the InventoryItem reference, so it is fetched again on the next access.</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedInventoryItem() As Boolean
			Get
				return _alreadyFetchedInventoryItem
			End Get
			Set
				' Same rule as AlreadyFetchedCustomerSale: only a True-to-False change clears
				' _inventoryItem.
				If _alreadyFetchedInventoryItem AndAlso Not value Then
					_inventoryItem = Nothing
				End If
				_alreadyFetchedInventoryItem = value
			End Set
		End Property

		''' <summary>When set to true and _inventoryItem is Nothing calls to GetSingleInventoryItem will return a new empty instance of InventoryItem instead of Nothing</summary>
		<Browsable(false)> _
		Public Property InventoryItemReturnsNewIfNotFound() As Boolean
			Get
				Return _inventoryItemReturnsNewIfNotFound
			End Get
			Set
				_inventoryItemReturnsNewIfNotFound = value
			End Set
		End Property
	



		''' <summary>Derived property to indicate which type this instance is of, mapped on entity type.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary>Returns true if this entity is a subtype, false otherwise. Derived classes have to override this property to return true if applicable.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				' This entity is never a subtype; derived entity classes must override this to
				' return True when they are.
				Return False
			End Get
		End Property
		

		''' <summary>Gets the type code of the entity represented by this instance. </summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				Return LORLETO.MelvoLor.DAL.EntityType.CustomerSaleDetailEntity
			End Get
		End Property
		

		''' <summary>The MemberNames class. Used to get strongly typed member names</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CustomerSale</summary>
			Public Shared ReadOnly CustomerSale As String = "CustomerSale"
			''' <summary>Member name InventoryItem</summary>
			Public Shared ReadOnly InventoryItem As String = "InventoryItem"

			''' <summary>
			''' The private constructor keeps this names-only holder from being instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class
	End Class

End Namespace
