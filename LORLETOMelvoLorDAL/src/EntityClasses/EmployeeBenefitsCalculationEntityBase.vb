Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Runtime.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeBenefitsCalculationEntity class.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeeBenefitsCalculationEntityBase
		Inherits CommonEntityBase

#Region "Private class members"

		''' <summary>
		''' Each related entity has three flags. alwaysFetch makes every getter call hit the
		''' database. alreadyFetched stops repeat lazy loads. returnsNewIfNotFound picks an empty
		''' new entity over Nothing when a lookup fails.
		''' </summary>
		Private WithEvents _benefitType As BenefitTypeEntity
		Private _alwaysFetchBenefitType, _alreadyFetchedBenefitType, _benefitTypeReturnsNewIfNotFound As Boolean
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean

#End Region

#Region "Custom Property Hashtables for Fields and Relations"

		''' <summary>
		''' Shared by every instance of this type and its subclasses; built once in the shared
		''' constructor and never rebuilt.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of 
		''' this entity class or a derived class is constructed. </summary>
		Shared Sub New()
			' The runtime runs this before the first instance of this class or a derived class is
			' built, so CustomProperties and FieldsCustomProperties are never Nothing when an
			' instance reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>CTor</summary>
		Public Sub New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As System.String)
			' The fetch runs in the constructor. If no row has this id, the instance stays IsNew,
			' and a later save inserts rather than updates.
			InitClassFetch(strEmployeeBenefitsCalculationId, Nothing, Nothing)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			InitClassFetch(strEmployeeBenefitsCalculationId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>CTor</summary>
		''' <remarks>For framework usage.</remarks>
		Public Sub New(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal validator As IValidator)
			InitClassFetch(strEmployeeBenefitsCalculationId, validator, Nothing)
		End Sub

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As StreamingContext)
			' The key names read below must match the names written in GetObjectData exactly, or
			' deserialization throws on the missing entry.
			MyBase.New(info, context)

			'// Get value for _benefitType, which is an entity.
			Me._benefitType = CType(info.GetValue("_benefitType", GetType(BenefitTypeEntity)), BenefitTypeEntity)
			' A restored related entity gets this entity's AfterSave handler attached again. A
			' Nothing entry, written when the entity was marked for deletion, attaches nothing.
			If Not (Me._benefitType Is Nothing) Then
				AddHandler Me._benefitType.AfterSave, AddressOf OnEntityAfterSave
			End If
			' The flags are restored even when the entity itself came back as Nothing, so
			' lazy-load behaviour carries across the round trip.
			Me._benefitTypeReturnsNewIfNotFound = info.GetBoolean("_benefitTypeReturnsNewIfNotFound")
			Me._alwaysFetchBenefitType = info.GetBoolean("_alwaysFetchBenefitType")
			Me._alreadyFetchedBenefitType = info.GetBoolean("_alreadyFetchedBenefitType")

			'// Get value for _currency, which is an entity.
			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not (Me._currency Is Nothing) Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			'// Get value for _employee, which is an entity.
			Me._employee = CType(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If Not (Me._employee Is Nothing) Then
				AddHandler Me._employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			'// These fields could contain a serialized form of a value of Type T which needs to be deserialized specially. Process them here.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub


		''' <summary>Performs the desync setup when a member of a FK field is changed.</summary>
		''' <param name="fieldIndex">The fieldindex.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' A changed foreign key field means the cached related entity no longer matches. It is
			' detached without resetting the FK fields, because the new value was just written.
			' The already-fetched flag is cleared so the next getter call loads the entity for the
			' new key.
			Select Case CType(fieldIndex, EmployeeBenefitsCalculationFieldIndex)
				Case EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId
					DesetupSyncBenefitType(True, False)
					_alreadyFetchedBenefitType = False
				Case EmployeeBenefitsCalculationFieldIndex.StrEmployeeId
					DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False
				Case EmployeeBenefitsCalculationFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub


		''' <summary>Gets the inheritance info provider instance of the project this entity instance is located in. </summary>
		''' <returns>Inheritance info provider instance of the project this entity instance is located in.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function
		''' <summary>Post read xml fixups, called after ReadXml() was executed.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, any related entity that came back in the XML counts as loaded.
			' Without this, the next getter call would fetch from the database and replace the
			' data just read.
			_alreadyFetchedBenefitType = (Me._benefitType IsNot Nothing)
			_alreadyFetchedCurrency = (Me._currency IsNot Nothing)
			_alreadyFetchedEmployee = (Me._employee IsNot Nothing)
		End Sub

		''' <summary>Get the relations object for the field with the name specified, which should have its type set to entity, so it specifies a relation to another entity. </summary>
		''' <param name="fieldName">Name of the field which will be returned as a relation object</param>
		''' <returns>Related relations object</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As Global.SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return EmployeeBenefitsCalculationEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Get the relations object for the field with the name specified, which should have its type set to entity, so it specifies a relation to another entity. </summary>
		''' <param name="fieldName">Name of the field which will be returned as a relation object</param>
		''' <returns>Related relations object</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			' An unknown field name gives an empty collection rather than an exception. Callers
			' that index (0), such as the prefetch path properties, depend on the three known
			' names.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				Case "BenefitType"
					toReturn.Add(Relations.BenefitTypeEntityUsingIntBenefitTypeId)
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeId)
				Case Else
			End Select
			Return toReturn
		End Function

#Region "Custom entity serialization (GetObjectData)"

		''' <summary>GetObjectData() which is used to serialize the object used when entities are to be serialized.</summary>
		''' <param name="info">serialization info object</param>
		''' <param name="context">serialization context</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' All twelve entries are always written, including Nothing values, because the
			' deserialization constructor reads every key without checking that it exists.
			Dim fieldValue As IEntity = Nothing

			'// __LLBLGENPRO_USER_CODE_REGION_START GetObjectData
			'// __LLBLGENPRO_USER_CODE_REGION_END

			fieldValue = Nothing

			' An entity marked for deletion is serialized without its related entities, but its
			' three flags are still written.
			If Not MarkedForDeletion Then
				fieldValue = Me._benefitType
			End If
			info.AddValue("_benefitType", fieldValue)
			info.AddValue("_benefitTypeReturnsNewIfNotFound", Me._benefitTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchBenefitType", Me._alwaysFetchBenefitType)
			info.AddValue("_alreadyFetchedBenefitType", Me._alreadyFetchedBenefitType)

			fieldValue = Nothing

			If Not MarkedForDeletion Then
				fieldValue = Me._currency
			End If
			info.AddValue("_currency", fieldValue)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)

			fieldValue = Nothing

			If Not MarkedForDeletion Then
				fieldValue = Me._employee
			End If
			info.AddValue("_employee", fieldValue)
			info.AddValue("_employeeReturnsNewIfNotFound", Me._employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", Me._alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", Me._alreadyFetchedEmployee)


			' The base data is added after the related entities; the deserialization constructor
			' reads the base data first through MyBase.New.
			MyBase.GetObjectData(info, context)
			'// __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataEnd
			'// __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


	#End Region

		''' <summary>Sets the related property to the entity specified. Used in deserialization, data binding and value injection into the object, and relations setup. </summary>
		''' <param name="propertyName">Name of the property to set.</param>
		''' <param name="entity">Entity which is the new related entity.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			' The flag is set before the assignment so that the sync setup reached through the
			' property setter sees the entity as already loaded. A later getter call then does not
			' lazy-load over the injected entity.
			Select Case propertyName
				Case "BenefitType"
					_alreadyFetchedBenefitType = True
					Me.BenefitType = CType(entity, BenefitTypeEntity)
				Case "Currency"
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
				Case Else
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Related entity.</param>
		''' <param name="fieldName">Name of the property.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Called with the related entity as the starting side. It attaches directly with no
			' further signalling back, and resets the FK fields from the new entity.
			Select Case fieldName
				Case "BenefitType"
					SetupSyncBenefitType(relatedEntity)
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case Else
			End Select
		End Sub


		''' <summary>Removes the sync logic for member relatedEntity of type 'EmployeeBenefitsCalculation' and the field 'fieldName' from the sync queue.</summary>
		''' <param name="relatedEntity">Related entity it has to sync.</param>
		''' <param name="fieldName">Name of field referring to this entity in relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true then this call will signal the m:1 side instead of the 1:m side in a 1:m relation.</param>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' signalRelatedEntity is False because the related entity started the unlink and must
			' not be called back. resetFKFields is True, so the FK field is cleared along with the
			' reference.
			Select Case fieldName
				Case "BenefitType"
					DesetupSyncBenefitType(False, True)
				Case "Currency"
					DesetupSyncCurrency(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all entities it references. This list is used to check depending (related) entities on saving the entity.</summary>
		''' <returns>List of entities this entity references, which therefore will be seen as depending on this entity.</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This entity has no 1:m side here, so nothing is listed; only the m:1 targets below
			' are returned by the other list.
			Dim toReturn As New List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			Return toReturn
		End Function

		''' <summary>Gets a list of all entities it is referenced by. This is used to check depending (related) entities on saving the entity.</summary>
		''' <returns>List of entities which have a reference to this entity, which therefore will be seen as depending related entities.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' Only related entities already in memory are listed. Nothing is lazy-loaded here, so
			' an unloaded BenefitType, Currency or Employee is simply absent.
			Dim toReturn As New List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

			If _benefitType IsNot Nothing Then
				toReturn.Add(_benefitType)
			End If
			If _currency IsNot Nothing Then
				toReturn.Add(_currency)
			End If
			If _employee IsNot Nothing Then
				toReturn.Add(_employee)
			End If

			Return toReturn
		End Function
		''' <summary>Gets the list of the collections tht are referenced by this entity, by one of its member collections. This is used to determine whether it's allowed to delete an object: all collections returned are checked if they aren't empty. If one isn't it means an exception is raised when the entity is deleted.</summary>
		''' <returns>List of entity collections this entity has a reference to</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
			' With no member collections, nothing held in memory by this entity can block a
			' delete.
			Dim toReturn As New List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()


			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeBenefitsCalculationId As System.String) As Boolean
			Return FetchUsingPK(strEmployeeBenefitsCalculationId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any. If none is specified, pass Nothing</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeBenefitsCalculationId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any. If none is specified, pass Nothing</param>
		''' <param name="contextToUse">The context to use for fetching, it will be used as the context for this entity as well. If not specified, the current Thread-Singleton ActiveContext will be used.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strEmployeeBenefitsCalculationId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, if any. If none is specified, pass Nothing</param>
		''' <param name="contextToUse">The context to use for fetching, it will be used as the context for this entity as well. If not specified, the current Thread-Singleton ActiveContext will be used.</param>
		''' <param name="excludedIncludedFields">The list of fields to exclude or include from fetching.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeeBenefitsCalculationId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage based on its PK value in the db. Will reset any modified fields by doing so
		''' </summary>
		''' <returns>true if the refetch succeeded and the entity was found in the persistent storage, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the id currently in the field, so unsaved changes to other fields are
			' overwritten by the stored values.
			Return Fetch(StrEmployeeBenefitsCalculationId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests the original value of a field for null.</summary> 
		''' <returns>true if the field's original value is considered 'empty', false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex) As Boolean
			' Reads the field's null flag from the base Fields collection, not the current value.
			Return MyBase.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests the current field's value for null, empty or if it's a default datetime value. (e.g. it is an SQL zero'ed datetime, SqlDateTime.MinValue, System.DateTime.MinValue, robustSqlDateTime.Value, robustDateTime.Value )</summary> 
		''' <param name="fieldIndex">Index of the field to test for null/empty</param>
		''' <returns>true if the fields' current value is considered 'empty', false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeBenefitsCalculationFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary>Gets all relations of the EmployeeBenefitsCalculationEntity.</summary>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New LORLETO.MelvoLor.DAL.RelationClasses.EmployeeBenefitsCalculationRelations().GetAllRelations()
		End Function

	
		''' <summary> Retrieves the related entity of type 'BenefitTypeEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory, this related entity object is refetched from the persistent storage. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <returns>A fetched entity of type 'BenefitTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBenefitType() As BenefitTypeEntity
			Return GetSingleBenefitType(False)
		End Function

		''' <summary> Retrieves the related entity of type 'BenefitTypeEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory AndAlso forceFetch is false, this related entity object is returned. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the loaded related entity, and perform a fresh fetch of related data</param>
		''' <returns>A fetched entity of type 'BenefitTypeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleBenefitType(ByVal forceFetch As Boolean) As BenefitTypeEntity
			' Or, not OrElse, but all three operands are plain Booleans, so only the result
			' matters. While serializing, deserializing or in design mode, nothing is fetched and
			' the cached reference is returned, even if it is Nothing.
			If (Not _alreadyFetchedBenefitType Or forceFetch Or _alwaysFetchBenefitType) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' When lazy loading is turned off for this relation, no query runs and
				' wasSuccesful stays False, which leads to the not-found branch below.
				Dim shouldProcess As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.BenefitTypeEntityUsingIntBenefitTypeId)
				Dim toReturn As BenefitTypeEntity = New BenefitTypeEntity()
				' The new entity joins the current transaction before its fetch so the read runs
				' on the same connection and transaction as this entity.
				If ParticipatesInTransaction Then
					Transaction.Add(toReturn)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldProcess Then
					wasSuccesful = toReturn.FetchUsingPK(Me.IntBenefitTypeId)
				End If
				If wasSuccesful Then
					' With an active context, the instance already tracked for this key replaces
					' the freshly fetched one, so one object per row exists in that context.
					If Not ActiveContext Is Nothing Then
						' Called Get() with entity, which should NOT perform a fetch, so we catch the returned entity. 
						toReturn = DirectCast(ActiveContext.[Get](toReturn), BenefitTypeEntity)
					End If
					Me.BenefitType = toReturn
				Else
					If _benefitTypeReturnsNewIfNotFound Then
						' When a fetch was attempted and failed, the empty entity replaces the
						' current one. When lazy loading was skipped, it is only used if nothing
						' is loaded yet, so an existing reference is kept.
						If shouldProcess OrElse (Not shouldProcess AndAlso (Me._benefitType Is Nothing)) Then
							Me.BenefitType = toReturn
						End If
					Else
						Me.BenefitType = Nothing
					End If
				End If
				' Set from the result, not to True. After an empty new entity or Nothing, the next
				' getter call tries the database again.
				Me._alreadyFetchedBenefitType = wasSuccesful
				' A failed fetch leaves an unused entity in the transaction; removing it keeps it
				' out of the transaction's save and commit.
				If ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Transaction.Remove(toReturn)
				End If
			End If
			Return Me._benefitType
		End Function
	
		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory, this related entity object is refetched from the persistent storage. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory AndAlso forceFetch is false, this related entity object is returned. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the loaded related entity, and perform a fresh fetch of related data</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Same flow as GetSingleBenefitType. A skipped load returns the cached reference, and
			' a failed load yields an empty CurrencyEntity or Nothing according to
			' CurrencyReturnsNewIfNotFound.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim shouldProcess As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId)
				Dim toReturn As CurrencyEntity = New CurrencyEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(toReturn)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldProcess Then
					' The key is StrCurrencyId as it stands now. If that field changed,
					' PerformDesyncSetupFKFieldChange has already cleared the cached entity.
					wasSuccesful = toReturn.FetchUsingPK(Me.StrCurrencyId)
				End If
				If wasSuccesful Then
					If Not ActiveContext Is Nothing Then
						' Called Get() with entity, which should NOT perform a fetch, so we catch the returned entity. 
						toReturn = DirectCast(ActiveContext.[Get](toReturn), CurrencyEntity)
					End If
					Me.Currency = toReturn
				Else
					If _currencyReturnsNewIfNotFound Then
						If shouldProcess OrElse (Not shouldProcess AndAlso (Me._currency Is Nothing)) Then
							Me.Currency = toReturn
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' Stays False after a miss, so each later access runs the query again until a row
				' is found.
				Me._alreadyFetchedCurrency = wasSuccesful
				If ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Transaction.Remove(toReturn)
				End If
			End If
			Return Me._currency
		End Function
	
		''' <summary> Retrieves the related entity of type 'EmployeeEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory, this related entity object is refetched from the persistent storage. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <returns>A fetched entity of type 'EmployeeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeEntity' which is related to this entity by a relation of type 'm:1'.  If the relation is 1:1 and the 
		''' related entity is already in memory AndAlso forceFetch is false, this related entity object is returned. Otherwise it is fetched and not 
		''' synched with other in-memory related entities.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the loaded related entity, and perform a fresh fetch of related data</param>
		''' <returns>A fetched entity of type 'EmployeeEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same flow as GetSingleBenefitType, keyed on StrEmployeeId.
			If (Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				Dim shouldProcess As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrEmployeeId)
				Dim toReturn As EmployeeEntity = New EmployeeEntity()
				If ParticipatesInTransaction Then
					Transaction.Add(toReturn)
				End If
				Dim wasSuccesful As Boolean = False
				If shouldProcess Then
					wasSuccesful = toReturn.FetchUsingPK(Me.StrEmployeeId)
				End If
				If wasSuccesful Then
					If Not ActiveContext Is Nothing Then
						' Called Get() with entity, which should NOT perform a fetch, so we catch the returned entity. 
						toReturn = DirectCast(ActiveContext.[Get](toReturn), EmployeeEntity)
					End If
					Me.Employee = toReturn
				Else
					If _employeeReturnsNewIfNotFound Then
						If shouldProcess OrElse (Not shouldProcess AndAlso (Me._employee Is Nothing)) Then
							Me.Employee = toReturn
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				' Stays False after a miss, so each later access runs the query again until a row
				' is found.
				Me._alreadyFetchedEmployee = wasSuccesful
				If ParticipatesInTransaction AndAlso Not wasSuccesful Then
					Transaction.Remove(toReturn)
				End If
			End If
			Return Me._employee
		End Function
	
		''' <summary>ActiveContext of this object, it is derived to be able to add internal fields to the ActiveContext (used for context tracking)</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Only entities already loaded move into this entity's context; entities loaded later
			' get the context when they are lazy-loaded.
			If _benefitType IsNot Nothing Then
				_benefitType.ActiveContext = ActiveContext
			End If
			If _currency IsNot Nothing Then
				_currency.ActiveContext = ActiveContext
			End If
			If _employee IsNot Nothing Then
				_employee.ActiveContext = ActiveContext
			End If
		End Sub

		''' <summary>Inserts this entity to the database.</summary>
		''' <remarks>Do not call directly, but use the Dependency Injection/injection objects.</remarks>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As EmployeeBenefitsCalculationDAO = DirectCast(CreateDAOInstance(), EmployeeBenefitsCalculationDAO)
			' Only the field values and the transaction are passed; the related entities are not
			' saved by this call.
			Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
		End Function

		''' <summary>Updates this entity's data to the database</summary>
		''' <remarks>Do not call directly, but use the Dependency Injection/injection objects.</remarks>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeeBenefitsCalculationDAO = DirectCast(CreateDAOInstance(), EmployeeBenefitsCalculationDAO)
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)

		End Function
		''' <summary>Updates this entity's data to the database, based on the filter specified</summary>
		''' <param name="updateRestriction">Predicate expression which holds the filter to use for the update query to execute.</param>
		''' <remarks>Do not call directly, but use the Dependency Injection/injection objects.</remarks>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeeBenefitsCalculationDAO = DirectCast(CreateDAOInstance(), EmployeeBenefitsCalculationDAO)
			' The predicate narrows the UPDATE's WHERE clause. If it matches no row, the DAO
			' reports the outcome through the returned Boolean.
			Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
		End Function


		' __LLBLGENPRO_USER_CODE_REGION_START PrivateMethods
		' __LLBLGENPRO_USER_CODE_REGION_END

#Region "Included Code"

#End Region

		''' <summary>Initializes this class with empty/null members and properties.<br/><br/></summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' Fields exist before InitClassMembers here, so dependency injection in
			' InitClassMembers sees a populated field set on a new entity.
			Me.OnInitializing()
			Me.Fields = CreateFields()
			' A new entity is saved through InsertEntity, not UpdateEntity.
			Me.IsNew = True

			Me.Validator = validatorToUse
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END

			Me.OnInitialized()
		End Sub

		''' <summary> Creates new Fields object and fills it with meta data objects from the Meta Data singleton and returns this object.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' Each call builds a fresh field set for entity type
			' EmployeeBenefitsCalculationEntity.
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.EmployeeBenefitsCalculationEntity)
		End Function

		''' <summary>Creates a new Transaction object.</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the ITypeDefaultValue implementation object used by the entity.</summary>
		''' <returns>ITypeDefaultValue implementation which will provide the default values for the types in the framework.</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As Global.SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue
			Return New HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Creates a hashtable with all related objects, objects which are directly related to this entity or objects which are indirectly related through other related entities</summary>
		''' <returns>New hashtable</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
			' All three keys are always present; a related entity not loaded appears as Nothing
			' rather than being left out.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("BenefitType", _benefitType)
			toReturn.Add("Currency", _currency)
			toReturn.Add("Employee", _employee)
			Return toReturn
		End Function

		''' <summary>Initializes the class members</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <param name="validator">The Validator responsible for validating the entity</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()

			' The validator is assigned before Fetch so it is in place when the fetched values are
			' loaded.
			Me.Validator = validator
			InitClassMembers()
			Me.Fields = CreateFields()


			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			' Fetch the entity's contents
			Dim wasSuccesful As Boolean = Fetch(strEmployeeBenefitsCalculationId, prefetchPathToUse, Nothing, Nothing)

			' A missing row leaves the entity new, holding only the id written by Fetch, so a save
			' inserts a row with that id.
			Me.IsNew = Not wasSuccesful

			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			_benefitType = Nothing
			' True by default, so an FK that matches no row gives an empty entity rather than
			' Nothing.
			_benefitTypeReturnsNewIfNotFound = True
			_alwaysFetchBenefitType = False
			_alreadyFetchedBenefitType = False
			_currency = Nothing
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_employee = Nothing
			_employeeReturnsNewIfNotFound = True
			_alwaysFetchEmployee = False
			_alreadyFetchedEmployee = False

			' Runs after the flags are reset, so injected code cannot have its settings
			' overwritten by the defaults above.
			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitClassMembersComplete()
		End Sub

		''' <summary>Sets up the custom property hashtables.</summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' One empty dictionary per field name. The names must match the property names
			' exactly, since lookups go by name.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeBenefitsCalculationId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntBenefitTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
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

		''' <summary>Removes the sync logic for member _benefitType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBenefitType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The same handler method is passed again as a new delegate. Delegates to the same
			' target and method compare equal, so the earlier subscription can be removed. Only
			' this entity's reference is cleared below; the FK field is reset only when
			' resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_benefitType, New PropertyChangedEventHandler(AddressOf OnBenefitTypePropertyChanged), "BenefitType", Relations.BenefitTypeEntityUsingIntBenefitTypeId, True, signalRelatedEntity, "EmployeeBenefitsCalculation", resetFKFields, New Integer() {CInt(EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId)})
			Me._benefitType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _benefitType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncBenefitType(ByVal relatedEntity As IEntity)
			' Assigning the same instance again is a no-op, so repeated sets do not detach and
			' re-attach the entity or reset the FK field.
			If _benefitType IsNot relatedEntity Then
				' The old entity is detached and signalled and the FK field cleared before the new
				' one is adopted, so the old side no longer points at this entity.
				DesetupSyncBenefitType(True, True)
				_benefitType = CType(relatedEntity, BenefitTypeEntity)
				' The already-fetched flag is passed through so the framework knows whether this
				' link came from the database.
				Me.PerformSetupSyncRelatedEntity(_benefitType, New PropertyChangedEventHandler(AddressOf OnBenefitTypePropertyChanged), "BenefitType", Relations.BenefitTypeEntityUsingIntBenefitTypeId, True, _alreadyFetchedBenefitType, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'BenefitTypeEntity'. These events are used for database related synchronization</summary>
		Private Sub OnBenefitTypePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' No property of the related entity needs handling yet; the handler exists so it can
			' be subscribed and later unsubscribed.
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeeBenefitsCalculation", resetFKFields, New Integer() {CInt(EmployeeBenefitsCalculationFieldIndex.StrCurrencyId)})
			Me._currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Assigning the same instance again is a no-op, so repeated sets do not detach and
			' re-attach the entity or reset the FK field.
			If _currency IsNot relatedEntity Then
				DesetupSyncCurrency(True, True)
				_currency = CType(relatedEntity, CurrencyEntity)
				Me.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'CurrencyEntity'. These events are used for database related synchronization</summary>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeeBenefitsCalculation", resetFKFields, New Integer() {CInt(EmployeeBenefitsCalculationFieldIndex.StrEmployeeId)})
			Me._employee = Nothing
		End Sub

		''' <summary>setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityName</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Assigning the same instance again is a no-op, so repeated sets do not detach and
			' re-attach the entity or reset the FK field.
			If _employee IsNot relatedEntity Then
				DesetupSyncEmployee(True, True)
				_employee = CType(relatedEntity, EmployeeEntity)
				Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee, New String() { })
			End If
		End Sub

		''' <summary>Handles property changed events of related entity of type 'EmployeeEntity'. These events are used for database related synchronization</summary>
		Private Sub OnEmployeePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					Exit Select
			End Select
		End Sub


		''' <summary>Fetches the contents of this entity from the persistent storage</summary>
		''' <param name="strEmployeeBenefitsCalculationId">PK value of the entity to fetch</param>
		''' <param name="prefetchPathToUse">Prefetch path to use.</param>
		''' <param name="contextToUse">Context to use for fetching.</param>
		''' <param name="excludedIncludedFields">The excluded included fields.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strEmployeeBenefitsCalculationId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' Finally makes sure OnFetchComplete runs after OnFetch even when the DAO throws; the
			' exception still propagates.
			Try
				Me.OnFetch()

				Dim dao As IDao = CreateDAOInstance()
				' __LLBLGENPRO_USER_CODE_REGION_START Fetch 
				' __LLBLGENPRO_USER_CODE_REGION_END

				Me.Fields(1).ForcedCurrentValueWrite(strEmployeeBenefitsCalculationId)
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged by the field state, not by an exception. A missing row returns
				' False without throwing.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new instance of the DaoBase derived DAO class which is related to this entity.</summary>
		Protected Overrides Function CreateDAOInstance() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return DAOFactory.CreateEmployeeBenefitsCalculationDAO()
		End Function

		''' <summary>Creates a new instance of the related EntityFactory</summary>
		Protected Overrides Function CreateEntityFactory() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New EmployeeBenefitsCalculationEntityFactory()
		End Function

		' __LLBLGENPRO_USER_CODE_REGION_START CustomReadOnlyProperties
		' __LLBLGENPRO_USER_CODE_REGION_END
#Region "Custom Properties"
		''' <summary> Creates a new EmployeeBenefitsCalculationRelations object.</summary>
		Public Shared ReadOnly Property Relations() As EmployeeBenefitsCalculationRelations
			Get
				' A new relations object is built on every access; cache it locally in tight
				' loops.
				Return New EmployeeBenefitsCalculationRelations()
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable, which stores custom field and entity properties Framework wide, regardless of their object instances.<br/><br/></summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'BenefitType'.</summary>
		Public Shared ReadOnly Property PrefetchPathBenefitType() As IPrefetchPathElement
			Get
				' Built from the first relation returned by GetRelationsForField;
				' EmployeeBenefitsCalculationEntity matches LLBLGenProEntityTypeValue. Each access
				' returns a new element, so adding sub-paths to one does not affect another.
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.BenefitTypeCollection(), GetRelationsForField("BenefitType")(0), CInt(EntityType.EmployeeBenefitsCalculationEntity), CInt(EntityType.BenefitTypeEntity), 0, Nothing, Nothing, Nothing, "BenefitType",  SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Currency'.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(), GetRelationsForField("Currency")(0), CInt(EntityType.EmployeeBenefitsCalculationEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency",  SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Employee'.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(), GetRelationsForField("Employee")(0), CInt(EntityType.EmployeeBenefitsCalculationEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee",  SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property
#End Region
#Region "Custom Entity Properties"
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeBenefitsCalculationEntity"
			End Get
		End Property

		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return EmployeeBenefitsCalculationEntityBase.CustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable per field, for this entity type, which stores custom field and entity properties Framework wide, regardless of their object instances.<br/><br/></summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return EmployeeBenefitsCalculationEntityBase.FieldsCustomProperties
			End Get
		End Property

#End Region

        ''' <summary>
        ''' Read-only here, so the value can only come from the database.
        ''' </summary>
        Public Overridable ReadOnly Property CntId As System.Int32
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.CntId, True), System.Int32)
            End Get
        End Property
        Public Overridable Property StrEmployeeBenefitsCalculationId As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrEmployeeBenefitsCalculationId, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrEmployeeBenefitsCalculationId, value, True)
            End Set
        End Property
        Public Overridable Property IntBenefitTypeId As System.Int32
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId, True), System.Int32)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.IntBenefitTypeId, value, True)
            End Set
        End Property
        Public Overridable Property DtmDate As System.DateTime
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.DtmDate, True), System.DateTime)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DtmDate, value, True)
            End Set
        End Property
        Public Overridable Property StrEmployeeId As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrEmployeeId, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrEmployeeId, value, True)
            End Set
        End Property
        Public Overridable Property StrCurrencyId As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrCurrencyId, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrCurrencyId, value, True)
            End Set
        End Property
        Public Overridable Property DecExchangeRate As System.Double
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.DecExchangeRate, True), System.Double)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DecExchangeRate, value, True)
            End Set
        End Property
        Public Overridable Property DecAmountRate As System.Double
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.DecAmountRate, True), System.Double)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DecAmountRate, value, True)
            End Set
        End Property
        Public Overridable Property DecAmount As System.Double
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.DecAmount, True), System.Double)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DecAmount, value, True)
            End Set
        End Property
        Public Overridable Property StrRemarks As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrRemarks, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrRemarks, value, True)
            End Set
        End Property
        Public Overridable Property BlnPosted As System.Boolean
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.BlnPosted, True), System.Boolean)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.BlnPosted, value, True)
            End Set
        End Property
        ''' <summary>
        ''' The only nullable field. A stored null comes back as an empty Nullable rather than a
        ''' default DateTime.
        ''' </summary>
        Public Overridable Property DtmPostedDate As System.Nullable(Of System.DateTime)
            Get
                Dim value As Object = GetValue(EmployeeBenefitsCalculationFieldIndex.DtmPostedDate, False)
                ' GetValue is called with False here, unlike the other getters, and a Nothing
                ' result is returned as an empty Nullable.
                If (value Is Nothing) Then
                    Return Nothing
                Else
                    Return CType(value, System.Nullable(Of System.DateTime))
                End If
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DtmPostedDate, value, True)
            End Set
        End Property
        Public Overridable Property StrGeneralLedgerId As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrGeneralLedgerId, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrGeneralLedgerId, value, True)
            End Set
        End Property
        Public Overridable Property BlnVoid As System.Boolean
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.BlnVoid, True), System.Boolean)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.BlnVoid, value, True)
            End Set
        End Property
        Public Overridable Property SintRecVer As System.Int16
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.SintRecVer, True), System.Int16)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.SintRecVer, value, True)
            End Set
        End Property
        Public Overridable Property DtmDateEntered As System.DateTime
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.DtmDateEntered, True), System.DateTime)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.DtmDateEntered, value, True)
            End Set
        End Property
        Public Overridable Property StrUserName As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrUserName, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrUserName, value, True)
            End Set
        End Property
        Public Overridable Property StrTerminalName As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrTerminalName, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrTerminalName, value, True)
            End Set
        End Property
        Public Overridable Property StrVer As System.String
            Get
                Return CType(GetValue(EmployeeBenefitsCalculationFieldIndex.StrVer, True), System.String)
            End Get
            Set
                SetValue(EmployeeBenefitsCalculationFieldIndex.StrVer, value, True)
            End Set
        End Property

		''' <summary>Represents the navigator which is mapped onto the association between the <see cref="EmployeeBenefitsCalculationEntity"></see> and the <see cref="BenefitTypeEntity"></see> Entity.</summary>
		<Browsable(False)> _
		Public Overridable Property BenefitType() As BenefitTypeEntity
			Get
				Return GetSingleBenefitType(False)
			End Get
			Set(ByVal value As BenefitTypeEntity)
				' During deserialization, the link is set up directly without signalling the
				' related entity, which may not be fully restored yet.
				If MyBase.IsDeserializing Then
					SetupSyncBenefitType(value)
				Else
					' Setting Nothing when nothing is loaded does nothing. Otherwise the unlink
					' goes through the currently loaded entity.
					If value Is Nothing Then
                        If Me._benefitType IsNot Nothing Then
                            Me._benefitType.UnsetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					Else
                        ' Setting the instance already held does nothing; a different instance is
                        ' linked through its own SetRelatedEntity.
                        If Me._benefitType IsNot value Then
                            value.SetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.BenefitType is always refetched from the database when the property getter is called. Default false meaning that normally the entity is fetched once.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchBenefitType() As Boolean
			Get
				Return _alwaysFetchBenefitType
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchBenefitType = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.BenefitType is already fetched and therefore is already in memory.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedBenefitType() As Boolean
			Get
				Return _alreadyFetchedBenefitType
			End Get
			Set(ByVal value As Boolean)
                ' Going from True to False drops the cached reference, so the next getter call
                ' fetches again. Going from False to True keeps whatever is held.
                If Me._alreadyFetchedBenefitType AndAlso Not value Then
					Me._benefitType = Nothing
				End If
				_alreadyFetchedBenefitType = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.EmployeeBenefitsCalculation.BenefitType doesn't exist in the database and has to be created, if the property is accessed when it's set to null. By default this value is set to true. Setting this property to false, if the related entity is accessed after it's set to null, no new instance is created.</summary>
		<Browsable(False)> _
		Public Property BenefitTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _benefitTypeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_benefitTypeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the <see cref="EmployeeBenefitsCalculationEntity"></see> and the <see cref="CurrencyEntity"></see> Entity.</summary>
		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' During deserialization, the link is set up directly without signalling the
				' related entity, which may not be fully restored yet.
				If MyBase.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
                        If Me._currency IsNot Nothing Then
                            Me._currency.UnsetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					Else
                        If Me._currency IsNot value Then
                            value.SetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.Currency is always refetched from the database when the property getter is called. Default false meaning that normally the entity is fetched once.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.Currency is already fetched and therefore is already in memory.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
                ' Going from True to False drops the cached reference, so the next getter call
                ' fetches again.
                If Me._alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.EmployeeBenefitsCalculation.Currency doesn't exist in the database and has to be created, if the property is accessed when it's set to null. By default this value is set to true. Setting this property to false, if the related entity is accessed after it's set to null, no new instance is created.</summary>
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Represents the navigator which is mapped onto the association between the <see cref="EmployeeBenefitsCalculationEntity"></see> and the <see cref="EmployeeEntity"></see> Entity.</summary>
		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set(ByVal value As EmployeeEntity)
				' During deserialization, the link is set up directly without signalling the
				' related entity, which may not be fully restored yet.
				If MyBase.IsDeserializing Then
					SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
                        If Me._employee IsNot Nothing Then
                            Me._employee.UnsetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					Else
                        If Me._employee IsNot value Then
                            value.SetRelatedEntity(Me, "EmployeeBenefitsCalculation")
						End If
					End If
				End If
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.Employee is always refetched from the database when the property getter is called. Default false meaning that normally the entity is fetched once.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployee = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.Employee is already fetched and therefore is already in memory.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(ByVal value As Boolean)
                ' Going from True to False drops the cached reference, so the next getter call
                ' fetches again.
                If Me._alreadyFetchedEmployee AndAlso Not value Then
					Me._employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property
		''' <summary>Gets / sets a value which indicates whether the related instance currently referenced by the property DAL.EmployeeBenefitsCalculation.Employee doesn't exist in the database and has to be created, if the property is accessed when it's set to null. By default this value is set to true. Setting this property to false, if the related entity is accessed after it's set to null, no new instance is created.</summary>
		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Determines in what Inheritance schema context this entity instance is. Property can return 0 value, which means it's not in a hierarchy Framework wide</summary>
		<XmlIgnoreAttribute()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As Global.SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Property which determines whether this entity is the subtype of another entity in the context of entity inheritance.</summary>
		<XmlIgnoreAttribute()> _
		<Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the numeric value of the entity type of this entity.</summary>
		<XmlIgnoreAttribute()> _
		<Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same value, EmployeeBenefitsCalculationEntity, is passed to each
				' PrefetchPathElement above; the two must stay equal.
				Return CInt(EntityType.EmployeeBenefitsCalculationEntity)
			End Get
		End Property

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the names used in the Select Case blocks and GetRelatedData
			''' keys, or lookups by name fall through to Case Else.
			''' </summary>
			Public Shared ReadOnly BenefitType As String = "BenefitType"
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Employee As String = "Employee"

			''' <summary>
			''' Private, so the class only serves as a holder for the shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class


#Region "Included code"

	#End Region

End Class
End Namespace
