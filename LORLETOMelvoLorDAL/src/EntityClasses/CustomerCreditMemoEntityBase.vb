Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace EntityClasses

	''' <summary>
	''' Base class for the CustomerCreditMemoEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CustomerCreditMemoEntityBase
		Inherits CommonEntityBase
	
#Region "Class Member Declarations"
		Private WithEvents _creditMemoPurpose As CreditMemoPurposeEntity
		Private _alwaysFetchCreditMemoPurpose, _alreadyFetchedCreditMemoPurpose, _creditMemoPurposeReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _customer As CustomerEntity
		Private _alwaysFetchCustomer, _alreadyFetchedCustomer, _customerReturnsNewIfNotFound As Boolean
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

		Shared Sub New()
			' The shared dictionaries are built once per AppDomain, before any instance exists,
			' and all instances share them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			' A new entity starts with no validator.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerCreditMemoId">PK value for CustomerCreditMemo which data should be fetched into this CustomerCreditMemo object</param>
		Public Sub New(ByVal strCustomerCreditMemoId As System.String)
			Me.InitClassFetch(strCustomerCreditMemoId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerCreditMemoId">PK value for CustomerCreditMemo which data should be fetched into this CustomerCreditMemo object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strCustomerCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(strCustomerCreditMemoId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="strCustomerCreditMemoId">PK value for CustomerCreditMemo which data should be fetched into this CustomerCreditMemo object</param>
		''' <param name="validator">The custom validator object for this CustomerCreditMemoEntity</param>
		Public Sub New(ByVal strCustomerCreditMemoId As System.String, ByVal validator As IValidator)
			Me.InitClassFetch(strCustomerCreditMemoId, validator, Nothing)
		End Sub

		''' <summary> Protected CTor for deserialization</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me._creditMemoPurpose = DirectCast(info.GetValue("_creditMemoPurpose", GetType(CreditMemoPurposeEntity)), CreditMemoPurposeEntity)
			If (Not Me._creditMemoPurpose Is Nothing) Then
				' The AfterSave handler is attached again to the restored instance, so its saves
				' still reach OnEntityAfterSave.
				AddHandler Me._creditMemoPurpose.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._creditMemoPurposeReturnsNewIfNotFound = info.GetBoolean("_creditMemoPurposeReturnsNewIfNotFound")
			Me._alwaysFetchCreditMemoPurpose = info.GetBoolean("_alwaysFetchCreditMemoPurpose")
			Me._alreadyFetchedCreditMemoPurpose = info.GetBoolean("_alreadyFetchedCreditMemoPurpose")

			Me._currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If (Not Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			Me._customer = DirectCast(info.GetValue("_customer", GetType(CustomerEntity)), CustomerEntity)
			If (Not Me._customer Is Nothing) Then
				AddHandler Me._customer.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._customerReturnsNewIfNotFound = info.GetBoolean("_customerReturnsNewIfNotFound")
			Me._alwaysFetchCustomer = info.GetBoolean("_alwaysFetchCustomer")
			Me._alreadyFetchedCustomer = info.GetBoolean("_alreadyFetchedCustomer")


			' The fixup runs after all related members and flags are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())


			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AddEventHandlers
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs a desync setup of a FK field change. Used when synchronizing with a related entity when the PK of that entity changed</summary>
		''' <param name="fieldIndex">the fieldindex which field's value changed</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' An FK field got a new value, so the old related object no longer matches it. The FK
			' fields are not reset, so the value just set survives, and clearing the
			' already-fetched flag makes the next get load the entity for the new key.
			Select Case CType(fieldIndex, CustomerCreditMemoFieldIndex)
				Case CustomerCreditMemoFieldIndex.StrCustomerId
					DesetupSyncCustomer(True, False)
					Me._alreadyFetchedCustomer = False
				Case CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId
					DesetupSyncCreditMemoPurpose(True, False)
					Me._alreadyFetchedCreditMemoPurpose = False
				Case CustomerCreditMemoFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					Me._alreadyFetchedCurrency = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub
		
		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. Is used with entity classes which are in a inheritance hierarchy. Needed for proper deserialization </summary>
		''' <returns>Inheritance info provider singleton instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceInfoProvider
			' __LLBLGENPRO_USER_CODE_REGION_END 
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
		
		''' <summary>Post read xml actions. Is called when a entity is deserialized from XML.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' XML carries no fetch flags, so each relation counts as loaded exactly when its
			' entity was present in the XML. A relation read from XML is then not lazily loaded
			' again.
			Me._alreadyFetchedCreditMemoPurpose = (Not Me._creditMemoPurpose Is Nothing)
			Me._alreadyFetchedCurrency = (Not Me._currency Is Nothing)
			Me._alreadyFetchedCustomer = (Not Me._customer Is Nothing)


			' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		
		''' <summary>Obtains the relations of this entity with other entity for a particular fieldname</summary>
		''' <param name="fieldName">Fieldname to get the relations for.</param>
		''' <returns>the relations of this entity with other entity for a particular fieldname, a empty relationCollection otherwise</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary>Obtains the relations of this entity with other entity for a particular fieldname</summary>
		''' <param name="fieldName">Fieldname to get the relations for.</param>
		''' <returns>the relations of this entity with other entity for a particular fieldname, a empty relationCollection otherwise</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			' An unknown field name gives an empty collection, not an error.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "CreditMemoPurpose"
					toReturn.Add(Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Customer"
					toReturn.Add(Relations.CustomerEntityUsingStrCustomerId)
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START CustomGetRelationsForField
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
			Return toReturn
		End Function

		''' <summary> Adds the data of this entity and its related entities to the serialization info.</summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo

			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim entityToSerialize As IEntity = Nothing
			Dim collectionToSerialize As IEntityCollection = Nothing
			
			entityToSerialize = Nothing
			entityToSerialize = Nothing
			' An entity marked for deletion is written without its related entities. Its flags are
			' still written, so the deserialization constructor reads every key either way.
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._creditMemoPurpose
			End If
			info.AddValue("_creditMemoPurpose", entityToSerialize)
			info.AddValue("_creditMemoPurposeReturnsNewIfNotFound", Me._creditMemoPurposeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCreditMemoPurpose", Me._alwaysFetchCreditMemoPurpose)
			info.AddValue("_alreadyFetchedCreditMemoPurpose", Me._alreadyFetchedCreditMemoPurpose)
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._currency
			End If
			info.AddValue("_currency", entityToSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			entityToSerialize = Nothing
			If Not Me.MarkedForDeletion Then
				entityToSerialize = Me._customer
			End If
			info.AddValue("_customer", entityToSerialize)
			info.AddValue("_customerReturnsNewIfNotFound", Me._customerReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCustomer", Me._alwaysFetchCustomer)
			info.AddValue("_alreadyFetchedCustomer", Me._alreadyFetchedCustomer)


			MyBase.GetObjectData(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
			
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "CreditMemoPurpose"
					' The flag is set before the assignment so the sync setup that the assignment
					' leads to already sees the relation as loaded.
					Me._alreadyFetchedCreditMemoPurpose = True
					Me.CreditMemoPurpose = DirectCast(entity, CreditMemoPurposeEntity)
				Case "Currency"
					Me._alreadyFetchedCurrency = True
					Me.Currency = DirectCast(entity, CurrencyEntity)
				Case "Customer"
					Me._alreadyFetchedCustomer = True
					Me.Customer = DirectCast(entity, CustomerEntity)
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START CustomSetRelatedEntityProperty
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified.</summary>
		''' <param name="relatedEntity">The related entity</param>
		''' <param name="fieldName">The name of the property for the related entity.</param>
		''' <remarks>Used by EntityClass.SetRelatedEntity
		''' </remarks>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)
			Select Case fieldName
				Case "CreditMemoPurpose"
					SetupSyncCreditMemoPurpose(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Customer"
					SetupSyncCustomer(relatedEntity)
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START CustomSetRelatedEntity
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary> Unsets the related entity property currently set to the entity specified.</summary>
		''' <param name="relatedEntity">The related entity</param>
		''' <param name="fieldName">The name of the property for the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">When true signals the related entity it should update its collection of PK side of this relation,
		''' otherwise not. When called from the related entity itself, this flag should be false otherwise a recursion occurs.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "CreditMemoPurpose"
					' This is called from the related entity itself, so it is not signalled back,
					' which would recurse. The FK field is reset because the link is being
					' removed.
					DesetupSyncCreditMemoPurpose(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Customer"
					DesetupSyncCustomer(False, True)
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START CustomUnsetRelatedEntity
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
		End Sub

		''' <summary>Gets all related data objects, related to this entity. Only one-on-one related entities are fetched, for one-to-many/many-to-many Collections, use the GetMemberEntityCollections() method. </summary>
		''' <returns>List with IEntity objects </returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entities depend on this one through a 1:1 relation, so the list is empty unless
			' custom code adds to it.
			Dim toReturn As New List(Of IEntity)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetDependingRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, referenced by this entity. Only direct isParentOf related entities are collected, additional entities which are related to the collected entities are not collected. Only one-on-one related entities are fetched, for one-to-many/many-to-many Collections, use the GetMemberEntityCollections() method. </summary>
		''' <returns>List with IEntity objects </returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' __LLBLGENPRO_USER_CODE_REGION_START GetDependentRelatedEntities
			' __LLBLGENPRO_USER_CODE_REGION_END
			If Not Me._creditMemoPurpose Is Nothing Then
				toReturn.Add(Me._creditMemoPurpose)
			End If
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._customer Is Nothing Then
				toReturn.Add(Me._customer)
			End If
			
			Return toReturn
		End Function

		''' <summary>Gets all related data objects, referenced by this entity.</summary>
		''' <returns>List with IEntity objects </returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()

			' __LLBLGENPRO_USER_CODE_REGION_START GetMemberEntityCollections
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


		''' <summary>Retrieves from the persistent storage the CustomerCreditMemoEntity object with the specified PrimaryKey. </summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerCreditMemoId As System.String) As Boolean 
			Return FetchUsingPK(strCustomerCreditMemoId, Nothing, Nothing, Nothing )
		End Function

		''' <summary>Retrieves from the persistent storage the CustomerCreditMemoEntity object with the specified PrimaryKey using a specific prefetch path.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath ) As Boolean 
			Return FetchUsingPK(strCustomerCreditMemoId, prefetchPathToUse, Nothing, Nothing )
		End Function

		''' <summary>Retrieves from the persistent storage the CustomerCreditMemoEntity object with the specified PrimaryKey using a specific prefetch path. Uses a context</summary>
		''' <param name="contextToUse">Context to use when fetching the entity.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean 
			' The context goes straight to Fetch, and no include or exclude list is used.
			Return Fetch(strCustomerCreditMemoId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves from the persistent storage the CustomerCreditMemoEntity object with the specified PrimaryKey using a specific prefetch path. Uses a context</summary>
		''' <param name="contextToUse">Context to use when fetching the entity.</param>
		''' <param name="excludedIncludedFields"></param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal strCustomerCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath , ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			Return Fetch(strCustomerCreditMemoId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function
		
		''' <summary>Retrieves from the persistent storage the Entity where currently the PrimaryKey fields are set at.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START PreRefetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Fetch(Me.StrCustomerCreditMemoId, Nothing, Nothing, Nothing)
			' __LLBLGENPRO_USER_CODE_REGION_START PostRefetch
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function
		
		''' <summary>Tests if the original field value of the field specified equals to null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's originalvalue equals null</param>
		''' <returns>true if null, false otherwise</returns>
		Public Overloads Function TestOriginalFieldValueForNull(ByVal fieldIndex As CustomerCreditMemoFieldIndex) As Boolean
			' This reads the field object's null flag, while TestCurrentFieldValueForNull asks the
			' base for the current value.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the current field value of the field specified equals to null</summary>
		''' <param name="fieldIndex">Index of the field to test if that field's currentvalue equals null</param>
		''' <returns>true if null, false otherwise</returns>
		Public Overloads Function TestCurrentFieldValueForNull(ByVal fieldIndex As CustomerCreditMemoFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function
		
		''' <summary>Returns a collection of all the relations this entity has with other entities.</summary>
		''' <returns>A collection of IEntityRelation objects</returns>
		''' <remarks>The IEntityRelation objects returned in the list can safely be reused for linq queries and 
		''' the like, because they're not related to internal state of this entity.</remarks>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)		
			Return New CustomerCreditMemoRelations().GetAllRelations()
		End Function
		

		#Region "Related Entity accessor routines"
		' __LLBLGENPRO_USER_CODE_REGION_START GetSingleMethod
		' __LLBLGENPRO_USER_CODE_REGION_END

		''' <summary> Retrieves the related entity of type 'CreditMemoPurposeEntity' using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CreditMemoPurposeEntity'</returns>
		Public Overridable Function GetSingleCreditMemoPurpose() As CreditMemoPurposeEntity
			Return GetSingleCreditMemoPurpose(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'CreditMemoPurposeEntity' using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CreditMemoPurposeEntity'</returns>
		Public Overridable Function GetSingleCreditMemoPurpose(ByVal forceFetch As Boolean) As CreditMemoPurposeEntity
			' A get loads only when the entity was never loaded, a reload is forced, or
			' AlwaysFetch is on. Even then it is skipped while serializing, deserializing or in
			' design mode, and the cached reference, possibly Nothing, is returned as is.
			If ( (Not Me._alreadyFetchedCreditMemoPurpose) Or (forceFetch) Or (Me._alwaysFetchCreditMemoPurpose)) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The entity isn't loaded yet, the actor called the Get method so the framework has to fetch the entity on demand. But we only do that if the object isn't
				' being serialized or deserialized. In these cases we always want the developers to determine what to do when related data is fetched,
				' by loading it into associated entity objects (before serialization) or using prefetch paths and active contexts (inside/after deserialization). 
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId)
				Dim relatedEntity As New CreditMemoPurposeEntity()
				If Me.ParticipatesInTransaction Then
					' The empty entity joins this entity's transaction before the fetch, so the
					' lookup runs inside the same transaction.
					Me.Transaction.Add(relatedEntity)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldFetch Then
					wasSuccesful = relatedEntity.FetchUsingPK(Me.StrCreditMemoPurposeId)
				End If
				If wasSuccesful Then
					If Not Me.ActiveContext Is Nothing Then
						' With an active context, the context's own instance for this row replaces
						' the freshly fetched object, so one row maps to one object within that
						' context.
						relatedEntity = DirectCast(Me.ActiveContext.[Get](relatedEntity), CreditMemoPurposeEntity)
					End If
					Me.CreditMemoPurpose = relatedEntity
				Else
					If Me._creditMemoPurposeReturnsNewIfNotFound Then
						' If a fetch was tried and failed, the empty new entity is assigned. If no
						' fetch was allowed, an existing reference is kept and the empty entity is
						' used only when there is none.
						If shouldFetch OrElse ((Not shouldFetch) AndAlso Me._creditMemoPurpose Is Nothing) Then
							Me.CreditMemoPurpose = relatedEntity
						End If
					Else
						' With ReturnsNewIfNotFound off, a failed or skipped load clears any
						' existing reference, so the getter returns Nothing.
						Me.CreditMemoPurpose = Nothing
					End If
				End If
				' Only a successful fetch marks the relation as loaded. A lookup that missed, even
				' one that assigned an empty entity, is tried again on the next get.
				Me._alreadyFetchedCreditMemoPurpose = wasSuccesful
				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					' A failed fetch takes the temporary entity back out of the transaction. An
					' empty entity assigned above stays referenced here but is no longer enlisted.
					Me.Transaction.Remove(relatedEntity)
				End If
			End If
			Return Me._creditMemoPurpose
		End Function
		
		''' <summary> Retrieves the related entity of type 'CurrencyEntity' using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity'</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'CurrencyEntity' using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity'</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			If ( (Not Me._alreadyFetchedCurrency) Or (forceFetch) Or (Me._alwaysFetchCurrency)) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The entity isn't loaded yet, the actor called the Get method so the framework has to fetch the entity on demand. But we only do that if the object isn't
				' being serialized or deserialized. In these cases we always want the developers to determine what to do when related data is fetched,
				' by loading it into associated entity objects (before serialization) or using prefetch paths and active contexts (inside/after deserialization). 
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim relatedEntity As New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(relatedEntity)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldFetch Then
					' Same flow as GetSingleCreditMemoPurpose, keyed on StrCurrencyId.
					wasSuccesful = relatedEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If wasSuccesful Then
					If Not Me.ActiveContext Is Nothing Then
						relatedEntity = DirectCast(Me.ActiveContext.[Get](relatedEntity), CurrencyEntity)
					End If
					Me.Currency = relatedEntity
				Else
					If Me._currencyReturnsNewIfNotFound Then
						If shouldFetch OrElse ((Not shouldFetch) AndAlso Me._currency Is Nothing) Then
							Me.Currency = relatedEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				Me._alreadyFetchedCurrency = wasSuccesful
				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Me.Transaction.Remove(relatedEntity)
				End If
			End If
			Return Me._currency
		End Function
		
		''' <summary> Retrieves the related entity of type 'CustomerEntity' using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CustomerEntity'</returns>
		Public Overridable Function GetSingleCustomer() As CustomerEntity
			Return GetSingleCustomer(False)
		End Function
		
		''' <summary> Retrieves the related entity of type 'CustomerEntity' using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CustomerEntity'</returns>
		Public Overridable Function GetSingleCustomer(ByVal forceFetch As Boolean) As CustomerEntity
			If ( (Not Me._alreadyFetchedCustomer) Or (forceFetch) Or (Me._alwaysFetchCustomer)) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' The entity isn't loaded yet, the actor called the Get method so the framework has to fetch the entity on demand. But we only do that if the object isn't
				' being serialized or deserialized. In these cases we always want the developers to determine what to do when related data is fetched,
				' by loading it into associated entity objects (before serialization) or using prefetch paths and active contexts (inside/after deserialization). 
				Dim shouldFetch As Boolean = Me.CheckIfLazyLoadingShouldOccur(Relations.CustomerEntityUsingStrCustomerId)
				Dim relatedEntity As New CustomerEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(relatedEntity)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldFetch Then
					' Same flow as GetSingleCreditMemoPurpose, keyed on StrCustomerId.
					wasSuccesful = relatedEntity.FetchUsingPK(Me.StrCustomerId)
				End If
				If wasSuccesful Then
					If Not Me.ActiveContext Is Nothing Then
						relatedEntity = DirectCast(Me.ActiveContext.[Get](relatedEntity), CustomerEntity)
					End If
					Me.Customer = relatedEntity
				Else
					If Me._customerReturnsNewIfNotFound Then
						If shouldFetch OrElse ((Not shouldFetch) AndAlso Me._customer Is Nothing) Then
							Me.Customer = relatedEntity
						End If
					Else
						Me.Customer = Nothing
					End If
				End If
				Me._alreadyFetchedCustomer = wasSuccesful
				If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Me.Transaction.Remove(relatedEntity)
				End If
			End If
			Return Me._customer
		End Function
		

		#End Region

		''' <summary> Adds the internals to the active context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			If Not Me._creditMemoPurpose Is Nothing Then
				Me._creditMemoPurpose.ActiveContext = Me.ActiveContext
			End If
			If Not Me._currency Is Nothing Then
				Me._currency.ActiveContext = Me.ActiveContext
			End If
			If Not Me._customer Is Nothing Then
				Me._customer.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary> Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As CustomerCreditMemoDAO = DirectCast(CreateDAOInstance(), CustomerCreditMemoDAO)
			' The insert runs in this entity's transaction, if it has one.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As CustomerCreditMemoDAO = DirectCast(CreateDAOInstance(), CustomerCreditMemoDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As CustomerCreditMemoDAO = DirectCast(CreateDAOInstance(), CustomerCreditMemoDAO)
			' The predicate is added to the update, so a row that no longer matches it is not
			' changed and False comes back.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' In InitClassEmpty the fields are created before the members are reset, unlike
			' InitClassFetch, which resets the members first.
			MyBase.Fields = CreateFields()
			' An empty entity is always new, so saving it goes through InsertEntity.
			MyBase.IsNew = True
			MyBase.Validator = validatorToUse

			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.CustomerCreditMemoEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As New Dictionary(Of String, Object)()
			' All three keys are always present. A relation that is not loaded maps to Nothing.
			toReturn.Add("CreditMemoPurpose", Me._creditMemoPurpose)
			toReturn.Add("Currency", Me._currency)
			toReturn.Add("Customer", Me._customer)
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strCustomerCreditMemoId">PK value for CustomerCreditMemo which data should be fetched into this CustomerCreditMemo object</param>
		''' <param name="validator">The validator object for this CustomerCreditMemoEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strCustomerCreditMemoId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			MyBase.Validator = validator
			' The members are reset before the fetch, not after. A prefetch path used during Fetch
			' fills the related entities through SetRelatedEntityProperty and sets their
			' already-fetched flags, and a reset afterwards would throw those away.
			InitClassMembers()
			MyBase.Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(strCustomerCreditMemoId, prefetchPathToUse, Nothing, Nothing)
			' When the key is not found, the entity stays marked as new with the key written into
			' its fields. A later save is then treated as a new row.
			MyBase.IsNew = Not wasSuccesful

			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			Me._creditMemoPurpose = Nothing
			' By default a missing related row gives an empty new entity rather than Nothing.
			Me._creditMemoPurposeReturnsNewIfNotFound = True
			Me._alwaysFetchCreditMemoPurpose = False
			Me._alreadyFetchedCreditMemoPurpose = False
			Me._currency = Nothing
			Me._currencyReturnsNewIfNotFound = True
			Me._alwaysFetchCurrency = False
			Me._alreadyFetchedCurrency = False
			Me._customer = Nothing
			Me._customerReturnsNewIfNotFound = True
			Me._alwaysFetchCustomer = False
			Me._alreadyFetchedCustomer = False

			' Dependency injection runs after the members are reset, so injected values are not
			' overwritten by these defaults.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Overloads Shared Sub SetupCustomPropertyHashtables()
			' Every field gets its own empty dictionary, keyed by property name. Dictionary.Add
			' throws on a duplicate name, so each field may appear only once.
			_customProperties = New Dictionary(Of string, string)()
			_fieldsCustomProperties = New Dictionary(Of string, Dictionary(Of string, string))()
			Dim fieldHashtable As Dictionary(Of string, string) = Nothing
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrCustomerCreditMemoId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrCustomerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrCreditMemoPurposeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of string, string)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
		#End Region
		
		#Region "Synchronization of related entities"

		Private Sub DesetupSyncCreditMemoPurpose(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._creditMemoPurpose, New PropertyChangedEventHandler(AddressOf OnCreditMemoPurposePropertyChanged), "CreditMemoPurpose", Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, True, signalRelatedEntity, "CustomerCreditMemo", resetFKFields, New Integer() { CInt(CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId) } )
			' The field is cleared only after the desync call, which still needs the old instance
			' to unhook its handler.
			Me._creditMemoPurpose = Nothing
		End Sub

		''' <summary> setups the sync logic for member _creditMemoPurpose</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCreditMemoPurpose(ByVal relatedEntity As IEntity)
			' Assigning the instance already held is a no-op. Otherwise the old entity's handler
			' would be dropped and registered again, and its FK reset for nothing.
			If Not Me._creditMemoPurpose Is relatedEntity Then
				' The old entity is detached first, signalled and with the FK field reset, before
				' the new one is stored and wired up.
				DesetupSyncCreditMemoPurpose(True, True)
				Me._creditMemoPurpose = DirectCast(relatedEntity, CreditMemoPurposeEntity)
				' The current already-fetched flag is passed on. That is why
				' SetRelatedEntityProperty sets the flag before it assigns the entity.
				Me.PerformSetupSyncRelatedEntity(Me._creditMemoPurpose, New PropertyChangedEventHandler(AddressOf OnCreditMemoPurposePropertyChanged), "CreditMemoPurpose", Relations.CreditMemoPurposeEntityUsingStrCreditMemoPurposeId, True, Me._alreadyFetchedCreditMemoPurpose, New String(){ } )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'CreditMemoPurposeEntity'</summary>
		''' <remarks>These events are used to notify the developer if other entities have to be refetched by the entity which is related to CreditMemoPurposeEntity. For example, SalesOrderItem has to be refetched when CreditMemoPurposeEntity's PKfields have changed.</remarks>
		Private Sub OnCreditMemoPurposePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) 

			Select Case e.PropertyName 	
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START ORMEntityPropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select

		End Sub
	

		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "CustomerCreditMemo", resetFKFields, New Integer() { CInt(CustomerCreditMemoFieldIndex.StrCurrencyId) } )
			Me._currency = Nothing
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			If Not Me._currency Is relatedEntity Then
				DesetupSyncCurrency(True, True)
				Me._currency = DirectCast(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, Me._alreadyFetchedCurrency, New String(){ } )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'CurrencyEntity'</summary>
		''' <remarks>These events are used to notify the developer if other entities have to be refetched by the entity which is related to CurrencyEntity. For example, SalesOrderItem has to be refetched when CurrencyEntity's PKfields have changed.</remarks>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) 

			Select Case e.PropertyName 	
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START ORMEntityPropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select

		End Sub
	

		Private Sub DesetupSyncCustomer(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(Me._customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, signalRelatedEntity, "CustomerCreditMemo", resetFKFields, New Integer() { CInt(CustomerCreditMemoFieldIndex.StrCustomerId) } )
			Me._customer = Nothing
		End Sub

		''' <summary> setups the sync logic for member _customer</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCustomer(ByVal relatedEntity As IEntity)
			If Not Me._customer Is relatedEntity Then
				DesetupSyncCustomer(True, True)
				Me._customer = DirectCast(relatedEntity, CustomerEntity)
				Me.PerformSetupSyncRelatedEntity(Me._customer, New PropertyChangedEventHandler(AddressOf OnCustomerPropertyChanged), "Customer", Relations.CustomerEntityUsingStrCustomerId, True, Me._alreadyFetchedCustomer, New String(){ } )
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'CustomerEntity'</summary>
		''' <remarks>These events are used to notify the developer if other entities have to be refetched by the entity which is related to CustomerEntity. For example, SalesOrderItem has to be refetched when CustomerEntity's PKfields have changed.</remarks>
		Private Sub OnCustomerPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) 

			Select Case e.PropertyName 	
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START ORMEntityPropertyChanged
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select

		End Sub
	

		#End Region


		''' <summary>Retrieves the entity using a persistence fetch request</summary>
		''' <param name="strCustomerCreditMemoId">PK value for CustomerCreditMemo which data should be fetched into this CustomerCreditMemo object</param>
		''' <param name="excludedIncludedFields">Include- and Exclude list for lazy loading</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strCustomerCreditMemoId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' Index 1 is hard-coded rather than taken from the field enum. It has to be the
				' primary key slot, which follows CntId in the field order used throughout this
				' class. FetchExisting is handed this entity itself, so the key must already be in
				' its fields before the DAO call.
				Me.Fields(1).ForcedCurrentValueWrite(strCustomerCreditMemoId)

				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success is judged by the fields' state, not by an exception. A key that matches
				' no row returns False, and the fields stay unfetched.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try

		End Function
		
		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		''' <returns>Fully configured DAO instance</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' __LLBLGENPRO_USER_CODE_REGION_START CreateDAOInstance
			' __LLBLGENPRO_USER_CODE_REGION_END	
			Return DAOFactory.CreateCustomerCreditMemoDAO()
		End Function
		
		''' <summary>Creates a new instance of the factory related to this entity</summary>
		''' <returns>entity factory to create entities for the same hierarchy as this entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_START CreateEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return New CustomerCreditMemoEntityFactory()
		End Function
		

		
#Region "Custom Entity Collection Access code"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCollectionAccessCode
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

		#Region "Included code"

		#End Region

		''' <summary>Gets a instance of the Relations collection which contains all the relations this entity has with other entities.</summary>
		Public Shared ReadOnly Property Relations() As CustomerCreditMemoRelations
			Get
				' Each access builds a new relations object, so callers never share one instance.
				Return New CustomerCreditMemoRelations()
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch a path of type 'CreditMemoPurpose'.</summary>
		Public Shared ReadOnly Property PrefetchPathCreditMemoPurpose() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for this
				' name.
				Return New PrefetchPathElement(New CreditMemoPurposeCollection(), DirectCast(GetRelationsForField("CreditMemoPurpose")(0), IEntityRelation), CInt(EntityType.CustomerCreditMemoEntity), CInt(EntityType.CreditMemoPurposeEntity), 0, Nothing, Nothing, Nothing, "CreditMemoPurpose", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch a path of type 'Currency'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "Currency".
				Return New PrefetchPathElement(New CurrencyCollection(), DirectCast(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.CustomerCreditMemoEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch a path of type 'Customer'.</summary>
		Public Shared ReadOnly Property PrefetchPathCustomer() As IPrefetchPathElement
			Get
				' Index 0 relies on GetRelationsForField returning exactly one relation for
				' "Customer".
				Return New PrefetchPathElement(New CustomerCollection(), DirectCast(GetRelationsForField("Customer")(0), IEntityRelation), CInt(EntityType.CustomerCreditMemoEntity), CInt(EntityType.CustomerEntity), 0, Nothing, Nothing, Nothing, "Customer", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Gets the name of the entity this object is a instance of.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As System.String
			Get
				Return "CustomerCreditMemoEntity"
			End Get
		End Property
		''' <summary>Gets the custom properties for the entity type this entity instance represents.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of string, string)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of string, string)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Gets the custom properties for the entity type this entity instance represents.</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties of the fields of this entity type.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of string, string))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		#Region "Custom Entity code"
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		' __LLBLGENPRO_USER_CODE_REGION_END
		#End Region

		''' <summary>Property wrapper around the inheritance field in the Fields collection. </summary>
		Public Overridable ReadOnly Property CntId() As Integer
			Get
				' This property is read-only, so CntId cannot be set through it.
				Return CInt(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.CntId), True))
			End Get
		End Property
		''' <summary>Property wrapper around the PK field in the Fields collection. </summary>
		Public Overridable Property StrCustomerCreditMemoId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrCustomerCreditMemoId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrCustomerCreditMemoId), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DtmDate), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DtmDate), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrCustomerId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrCustomerId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrCustomerId), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrCreditMemoPurposeId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrCreditMemoPurposeId), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrCurrencyId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrCurrencyId), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DecExchangeRate), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DecExchangeRate), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountRate), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountRate), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DecAmount), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DecAmount), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrRemarks), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrRemarks), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.BlnPosted), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.BlnPosted), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' The other getters pass True and cast straight to a value type. This one passes
				' False and checks for Nothing, so a missing posted date comes back as an empty
				' Nullable.
				Dim value As Object = MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DtmPostedDate), False)
				If value Is Nothing Then
					Return Nothing
				Else
					Return DirectCast(value, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DtmPostedDate), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrGeneralLedgerId), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrGeneralLedgerId), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property BlnReconciled() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.BlnReconciled), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.BlnReconciled), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DecAmountReconciled() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountReconciled), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountReconciled), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.BlnAllocated), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.BlnAllocated), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountAllocated), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DecAmountAllocated), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.BlnVoid), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.BlnVoid), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.SintRecVer), True), System.Int16)
			End Get
			Set(ByVal value As System.Int16)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.SintRecVer), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.DtmDateEntered), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.DtmDateEntered), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrUserName), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrUserName), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrTerminalName), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrTerminalName), value, True)
			End Set
		End Property

		''' <summary>Property wrapper around the Fields collection. </summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(MyBase.GetValue(CInt(CustomerCreditMemoFieldIndex.StrVer), True), System.String)
			End Get
			Set(ByVal value As System.String)
				MyBase.SetValue(CInt(CustomerCreditMemoFieldIndex.StrVer), value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CreditMemoPurposeEntity' which has a m:1 relation with this entity. If it's not fetched yet, it will be fetched through the assigned ActiveContext. If the ActiveContext isn't assigned, you have to call GetSingleCreditMemoPurpose on this instance of the entity type instead of this property</summary>
		''' <remarks>If both this property and the GetSingleCreditMemoPurpose function fetched the related entity of the m:1 relation, they will point to the same instance of this entity type. If an entity is fetched using this property, you don't have to call GetSingleCreditMemoPurpose as well.</remarks>
		<Browsable(false)> _
		Public Overridable Property CreditMemoPurpose() As CreditMemoPurposeEntity
			Get
				' Reading this property can hit the database through GetSingleCreditMemoPurpose.
				' It returns Nothing only when ReturnsNewIfNotFound is off.
				Return Me.GetSingleCreditMemoPurpose(False)
			End Get
			Set(ByVal value As CreditMemoPurposeEntity)
				' While deserializing, the link is set up directly on this side. Otherwise
				' assignment goes through the related entity's SetRelatedEntity or
				' UnsetRelatedEntity, so that side of the relation is told as well.
				If Me.IsDeserializing Then
					Me.SetupSyncCreditMemoPurpose(value)
				Else
					If value Is Nothing Then
						' Assigning Nothing when no entity is held does nothing.
						If Not Me._creditMemoPurpose is Nothing Then
							Me._creditMemoPurpose.UnsetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					Else
						' Reassigning the held instance is skipped, so no needless unlink and
						' relink takes place.
						If value IsNot Me._creditMemoPurpose Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'CreditMemoPurpose' should always be fetched instead of read from the context/memory, when using the property accessor.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCreditMemoPurpose() As Boolean
			Get
				' When on, every read of CreditMemoPurpose queries the database again.
				Return Me._alwaysFetchCreditMemoPurpose
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCreditMemoPurpose = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'CreditMemoPurpose' was already fetched/set</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCreditMemoPurpose() As Boolean
			Get
				Return Me._alreadyFetchedCreditMemoPurpose
			End Get
			Set(ByVal value As Boolean)
				' Turning the flag from True to False drops the cached entity, so the next get
				' reloads it. Turning it to True loads nothing.
				If Me._alreadyFetchedCreditMemoPurpose AndAlso Not value Then
					Me._creditMemoPurpose = Nothing 
				End If
				Me._alreadyFetchedCreditMemoPurpose = value
			End Set
		End Property
		''' <summary> Gets / sets the property which indicates whether or not a non existing related entity of type 'CreditMemoPurpose' is returned.</summary>
		''' <remarks>If false, the property returns Nothing / null if the entity doesn't exist, otherwise it'll return a new empty entity</remarks>
		<Browsable(false)> _
		Public Property CreditMemoPurposeReturnsNewIfNotFound() As Boolean
			Get
				Return Me._creditMemoPurposeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._creditMemoPurposeReturnsNewIfNotFound = value
			End Set
		End Property 


		''' <summary>Gets / sets related entity of type 'CurrencyEntity' which has a m:1 relation with this entity. If it's not fetched yet, it will be fetched through the assigned ActiveContext. If the ActiveContext isn't assigned, you have to call GetSingleCurrency on this instance of the entity type instead of this property</summary>
		''' <remarks>If both this property and the GetSingleCurrency function fetched the related entity of the m:1 relation, they will point to the same instance of this entity type. If an entity is fetched using this property, you don't have to call GetSingleCurrency as well.</remarks>
		<Browsable(false)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return Me.GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not Me._currency is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					Else
						If value IsNot Me._currency Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'Currency' should always be fetched instead of read from the context/memory, when using the property accessor.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return Me._alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCurrency = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'Currency' was already fetched/set</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return Me._alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Same rule as AlreadyFetchedCreditMemoPurpose: clearing the flag drops the cached
				' currency.
				If Me._alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing 
				End If
				Me._alreadyFetchedCurrency = value
			End Set
		End Property
		''' <summary> Gets / sets the property which indicates whether or not a non existing related entity of type 'Currency' is returned.</summary>
		''' <remarks>If false, the property returns Nothing / null if the entity doesn't exist, otherwise it'll return a new empty entity</remarks>
		<Browsable(false)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return Me._currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._currencyReturnsNewIfNotFound = value
			End Set
		End Property 


		''' <summary>Gets / sets related entity of type 'CustomerEntity' which has a m:1 relation with this entity. If it's not fetched yet, it will be fetched through the assigned ActiveContext. If the ActiveContext isn't assigned, you have to call GetSingleCustomer on this instance of the entity type instead of this property</summary>
		''' <remarks>If both this property and the GetSingleCustomer function fetched the related entity of the m:1 relation, they will point to the same instance of this entity type. If an entity is fetched using this property, you don't have to call GetSingleCustomer as well.</remarks>
		<Browsable(false)> _
		Public Overridable Property Customer() As CustomerEntity
			Get
				Return Me.GetSingleCustomer(False)
			End Get
			Set(ByVal value As CustomerEntity)
				If Me.IsDeserializing Then
					Me.SetupSyncCustomer(value)
				Else
					If value Is Nothing Then
						If Not Me._customer is Nothing Then
							Me._customer.UnsetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					Else
						If value IsNot Me._customer Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "CustomerCreditMemo")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'Customer' should always be fetched instead of read from the context/memory, when using the property accessor.</summary>
		<Browsable(false)> _
		Public Property AlwaysFetchCustomer() As Boolean
			Get
				Return Me._alwaysFetchCustomer
			End Get
			Set(ByVal value As Boolean)
				Me._alwaysFetchCustomer = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether the related entity of type 'Customer' was already fetched/set</summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedCustomer() As Boolean
			Get
				Return Me._alreadyFetchedCustomer
			End Get
			Set(ByVal value As Boolean)
				' Same rule as AlreadyFetchedCreditMemoPurpose: clearing the flag drops the cached
				' customer.
				If Me._alreadyFetchedCustomer AndAlso Not value Then
					Me._customer = Nothing 
				End If
				Me._alreadyFetchedCustomer = value
			End Set
		End Property
		''' <summary> Gets / sets the property which indicates whether or not a non existing related entity of type 'Customer' is returned.</summary>
		''' <remarks>If false, the property returns Nothing / null if the entity doesn't exist, otherwise it'll return a new empty entity</remarks>
		<Browsable(false)> _
		Public Property CustomerReturnsNewIfNotFound() As Boolean
			Get
				Return Me._customerReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				Me._customerReturnsNewIfNotFound = value
			End Set
		End Property 

		''' <summary>Gets the type of the hierarchy this entity is in. The mapping is stored in a central singleton, the InheritanceInfoProviderSingleton instance. </summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType 
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets a value indicating whether this instance is a subtype</summary>
		<Browsable(False)> _
		<XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As System.Boolean
			Get
				Return False 
			End Get
		End Property

		''' <summary>
		''' The value is the entity type's number in the EntityType enum.
		''' </summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(EntityType.CustomerCreditMemoEntity)	
			End Get
		End Property
	
		''' <summary>Member names class, which is condensed and contains the member names of this entity class.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>Member name CreditMemoPurpose</summary>
			Public Shared ReadOnly CreditMemoPurpose As String = "CreditMemoPurpose"
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name Customer</summary>
			Public Shared ReadOnly Customer As String = "Customer"

			''' <summary> CTor</summary>
			Private Sub New()
				' __LLBLGENPRO_USER_CODE_REGION_START MemberNamesClassCTor
				' __LLBLGENPRO_USER_CODE_REGION_END
			End Sub
		End Class		
	End Class
End Namespace
