Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeDeductionEntity class.
	''' </summary>
	<System.Serializable()> _
	Public MustInherit Class EmployeeDeductionEntityBase
		Inherits CommonEntityBase


#Region "Class Member Declarations"
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _employeeDeductionType As EmployeeDeductionTypeEntity
		Private _alwaysFetchEmployeeDeductionType, _alreadyFetchedEmployeeDeductionType, _employeeDeductionTypeReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

#End Region

		''' <summary> Static CTor for setting up custom property hashtables. </summary>
		Shared Sub New()
			' Runs once per type before first use, so both dictionaries exist before any instance
			' or static property reads them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		Public Sub New(ByVal cntId As System.Int32)
			Me.InitClassFetch(cntId, Nothing, Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath)
			Me.InitClassFetch(cntId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary> CTor</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="validator">The custom validator object for this EmployeeDeductionEntity</param>
		Public Sub New(ByVal cntId As System.Int32, ByVal validator As IValidator)
			Me.InitClassFetch(cntId, validator, Nothing)
		End Sub

		''' <summary> CTor for deserialization</summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)

			' Event handlers are not serialized (see GetObjectData), so the AfterSave handler must
			' be hooked up again on each restored related entity. A Nothing entry means there was
			' no link, or the entity was marked for deletion when it was serialized.
			_currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If Not _currency Is Nothing Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			_employee = CType(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If Not _employee Is Nothing Then
				AddHandler _employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			_alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			_alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			_employeeDeductionType = CType(info.GetValue("_employeeDeductionType", GetType(EmployeeDeductionTypeEntity)), EmployeeDeductionTypeEntity)
			If Not _employeeDeductionType Is Nothing Then
				AddHandler _employeeDeductionType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeDeductionTypeReturnsNewIfNotFound = info.GetBoolean("_employeeDeductionTypeReturnsNewIfNotFound")
			_alwaysFetchEmployeeDeductionType = info.GetBoolean("_alwaysFetchEmployeeDeductionType")
			_alreadyFetchedEmployeeDeductionType = info.GetBoolean("_alreadyFetchedEmployeeDeductionType")

			' Runs only after every member is restored, so the framework fixups see the complete
			' related-entity state. The keys read above must match, name for name, the keys
			' written in GetObjectData.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

		End Sub

		''' <summary>Performs a desync setup on the relation identified by the passed in field index. </summary>
		''' <param name="fieldIndex">Index of the field where the FK pointing to the related entity resides, which has changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' Called when an FK field is written directly. The cached related entity is dropped
			' and the related side is signalled, but the FK is not reset, since it already holds
			' the new value. Clearing the fetched flag makes the next getter load the record for
			' the new key.
			Select Case fieldIndex
				Case EmployeeDeductionFieldIndex.StrEmployeeId
					DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False

				Case EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId
					DesetupSyncEmployeeDeductionType(True, False)
					_alreadyFetchedEmployeeDeductionType = False

				Case EmployeeDeductionFieldIndex.StrCurrencyId
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False

				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

			End Select
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider

			Return LORLETO.MelvoLor.DAL.HelperClasses.InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Checks / sets different flags after a read action into the entity or base class objects</summary>
		Protected Overrides Sub PostReadXmlFixups()

			' After an XML read, the fetched flags follow only from whether the related element
			' was present. A missing element leaves the flag False, so the next property read
			' triggers a lazy fetch.
			_alreadyFetchedCurrency = (Not Me._currency Is Nothing)
			_alreadyFetchedEmployee = (Not Me._employee Is Nothing)
			_alreadyFetchedEmployeeDeductionType = (Not Me._employeeDeductionType Is Nothing)

		End Sub


		''' <summary>Retrieves in an efficient way all RelationCollection objects which contain relations for a simple, non-nested field of type entity. It will return all relations which have to be followed to fetch related data from the persistent storage. It will return the collection defined by the field mapping object named the same as fieldName. </summary>
		''' <param name="fieldName">Name of field to get the relations of</param>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As RelationCollection

			Return EmployeeDeductionEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Retrieves in an efficient way all RelationCollection objects which contain relations for a simple, non-nested field of type entity. It will return all relations which have to be followed to fetch related data from the persistent storage. It will return the collection defined by the field mapping object named the same as fieldName. </summary>
		''' <param name="fieldName">Name of field to get the relations of</param>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()

			' Names are matched exactly and are case-sensitive. An unknown name yields an empty
			' collection, not an error. The names must stay in step with MemberNames and the
			' Select Case blocks in the relation setters.
			Select Case fieldName
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeId)
				Case "EmployeeDeductionType"
					toReturn.Add(Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId)
				Case Else
					' no relations for field
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info to add the data to</param>
		''' <param name="context">The streaming context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			Dim toAdd As IEntity = Nothing

			toAdd = Nothing
			' A related entity is written only when this entity is not marked for deletion.
			' Otherwise Nothing is stored, but the three flags are still written as they stand.
			' After a round trip, the fetched flag may therefore be True while the reference is
			' Nothing.
			If Not Me.MarkedForDeletion Then
				toAdd = _currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _employee
			End If
			info.AddValue("_employee", toAdd)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)

			toAdd = Nothing
			If Not Me.MarkedForDeletion Then
				toAdd = _employeeDeductionType
			End If
			info.AddValue("_employeeDeductionType", toAdd)
			info.AddValue("_employeeDeductionTypeReturnsNewIfNotFound", _employeeDeductionTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeDeductionType", _alwaysFetchEmployeeDeductionType)
			info.AddValue("_alreadyFetchedEmployeeDeductionType", _alreadyFetchedEmployeeDeductionType)

			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					' The flag is set before the assignment, so the entity supplied by the
					' framework counts as loaded and a later read does not replace it with a
					' database fetch.
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = CType(entity, EmployeeEntity)
				Case "EmployeeDeductionType"
					_alreadyFetchedEmployeeDeductionType = True
					Me.EmployeeDeductionType = CType(entity, EmployeeDeductionTypeEntity)
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case "EmployeeDeductionType"
					SetupSyncEmployeeDeductionType(relatedEntity)
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity().</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Currency"
					' The call came from the related entity, so it is not signalled back, which
					' would loop. The FK field is reset because the link is gone.
					DesetupSyncCurrency(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "EmployeeDeductionType"
					DesetupSyncEmployeeDeductionType(False, True)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty, because no related entity here holds an FK to this entity.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Lists only the linked entities this record points to through its FKs. Unset links
			' are left out, so the list holds zero to three entries.
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _employee Is Nothing Then
				toReturn.Add(_employee)
			End If
			If Not _employeeDeductionType Is Nothing Then
				toReturn.Add(_employeeDeductionType)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Setup the custom properties for the entity's fields 
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary, keyed by the exact field name. A field
			' missing from this list has no entry, and a lookup for it throws
			' KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeDeductionId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMonth", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntYear", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeDeductionTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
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
#End Region

#Region "Private Entity sync methods for 1:1 relations"
		''' <summary>Removes the sync logic for member _currency</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The integer array lists the FK fields tied to this relation. These are the fields
			' reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeeDeduction", resetFKFields, New Integer() { EmployeeDeductionFieldIndex.StrCurrencyId } )
			' Cleared after the framework call, because that call still needs the old instance to
			' unhook its PropertyChanged handler.
			_currency = Nothing
		End Sub

		''' <summary>setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Related Entity of type 'Currency' which needs to be set up for syncing. It will remove the current sync logic and sync to a new related entity</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Re-linking the same instance returns early. Without this, the desetup below would
			' reset the FK field and signal the related entity for no change.
			If _currency Is relatedEntity Then
				return
			End If

			' The old link is removed first, with the related entity signalled and the FK field
			' reset. Only then is the new entity attached, whose primary key is synced into
			' StrCurrencyId.
			DesetupSyncCurrency(True, True)
			_currency = CType(relatedEntity, CurrencyEntity)
			' The current fetched flag is passed on, so attaching the entity does not by itself
			' mark it as loaded.
			Me.PerformSetupSyncRelatedEntity(_currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency)
		End Sub

		''' <summary>Handles property changed events of related entity of type 'Currency'</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the properties which were changed.</param>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _employee</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeeDeduction", resetFKFields, New Integer() { EmployeeDeductionFieldIndex.StrEmployeeId } )
			_employee = Nothing
		End Sub

		''' <summary>setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Related Entity of type 'Employee' which needs to be set up for syncing. It will remove the current sync logic and sync to a new related entity</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			' Same-instance guard, as for Currency.
			If _employee Is relatedEntity Then
				return
			End If

			DesetupSyncEmployee(True, True)
			_employee = CType(relatedEntity, EmployeeEntity)
			Me.PerformSetupSyncRelatedEntity(_employee, New PropertyChangedEventHandler(AddressOf OnEmployeePropertyChanged), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee)
		End Sub

		''' <summary>Handles property changed events of related entity of type 'Employee'</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the properties which were changed.</param>
		Private Sub OnEmployeePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub

		''' <summary>Removes the sync logic for member _employeeDeductionType</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeDeductionType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employeeDeductionType, New PropertyChangedEventHandler(AddressOf OnEmployeeDeductionTypePropertyChanged), "EmployeeDeductionType", Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, True, signalRelatedEntity, "EmployeeDeduction", resetFKFields, New Integer() { EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId } )
			_employeeDeductionType = Nothing
		End Sub

		''' <summary>setups the sync logic for member _employeeDeductionType</summary>
		''' <param name="relatedEntity">Related Entity of type 'EmployeeDeductionType' which needs to be set up for syncing. It will remove the current sync logic and sync to a new related entity</param>
		Private Sub SetupSyncEmployeeDeductionType(ByVal relatedEntity As IEntity)
			' Same-instance guard, as for Currency.
			If _employeeDeductionType Is relatedEntity Then
				return
			End If

			DesetupSyncEmployeeDeductionType(True, True)
			_employeeDeductionType = CType(relatedEntity, EmployeeDeductionTypeEntity)
			Me.PerformSetupSyncRelatedEntity(_employeeDeductionType, New PropertyChangedEventHandler(AddressOf OnEmployeeDeductionTypePropertyChanged), "EmployeeDeductionType", Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId, True, _alreadyFetchedEmployeeDeductionType)
		End Sub

		''' <summary>Handles property changed events of related entity of type 'EmployeeDeductionType'</summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">PropertyChangedEventArgs instance containing the properties which were changed.</param>
		Private Sub OnEmployeeDeductionTypePropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
			End Select
		End Sub


#End Region

		''' <summary>PK fetch for the entity.</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for the fetch, which can be used for passing in a custom ITransaction object.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use as exclude or include filter (assignment of 0 fields means no fields get fetched).</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()

				' The requested key is written straight into the PK field so the DAO can use it as
				' the fetch filter. If no row matches, CntId still holds the requested value
				' afterwards.
				Me.Fields(CInt(EmployeeDeductionFieldIndex.CntId)).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

				' Success means the fields reached the Fetched state. A missing row returns False
				' rather than throwing.
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' Runs in Finally so OnFetchComplete pairs with OnFetch even when the DAO throws.
				OnFetchComplete()
			End Try
		End Function


		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeeDeductionDAO()
		End Function

		''' <summary>Creates a new Entity factory.</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeeDeductionEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <summary>Returns a new EmployeeDeductionRelations object, which contains all relations of EmployeeDeductionEntity</summary>
		Public Shared ReadOnly Property Relations() As EmployeeDeductionRelations
			Get
				' A new relations object is built on every call, so callers should not expect the
				' same instance across reads.
				Return New EmployeeDeductionRelations()
			End Get
		End Property	

		''' <summary>The custom properties for this entity type.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns prefetch path elements so with these elements related entities can be fetched in the same query as this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' Index 0 is valid only because "Currency" maps to exactly one relation in
				' GetRelationsForField. Renaming the case there would make this throw
				' ArgumentOutOfRangeException.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(EmployeeDeductionEntityBase.GetRelationsForField("Currency")(0), IEntityRelation),
					CInt(EntityType.EmployeeDeductionEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>Returns prefetch path elements so with these elements related entities can be fetched in the same query as this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeCollection(), CType(EmployeeDeductionEntityBase.GetRelationsForField("Employee")(0), IEntityRelation),
					CInt(EntityType.EmployeeDeductionEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", RelationType.ManyToOne)
			End Get
		End Property
		''' <summary>Returns prefetch path elements so with these elements related entities can be fetched in the same query as this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeductionType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeDeductionTypeCollection(), CType(EmployeeDeductionEntityBase.GetRelationsForField("EmployeeDeductionType")(0), IEntityRelation),
					CInt(EntityType.EmployeeDeductionEntity), CInt(EntityType.EmployeeDeductionTypeEntity), 0, Nothing, Nothing, Nothing, "EmployeeDeductionType", RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>The name of the entity type of this entity instance.</summary>
		<System.ComponentModel.Browsable(False), System.Xml.Serialization.XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeDeductionEntity"
			End Get
		End Property
		''' <summary>The custom properties for the type of this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a Dictionary of name-value pairs. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary>The custom properties for the fields of this entity type. The returned Dictionary contains per fieldname a Dictionary of name-value pairs. </summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		
		''' <summary>Gets / sets the value of the CntId property</summary>
		Public Overridable Property CntId() As System.Int32
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.CntId, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				Me.SetValue(EmployeeDeductionFieldIndex.CntId, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrEmployeeDeductionId property</summary>
		Public Overridable Property StrEmployeeDeductionId() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrEmployeeDeductionId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrEmployeeDeductionId, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrEmployeeId property</summary>
		Public Overridable Property StrEmployeeId() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrEmployeeId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrEmployeeId, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the IntMonth property</summary>
		Public Overridable Property IntMonth() As System.Int32
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.IntMonth, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				Me.SetValue(EmployeeDeductionFieldIndex.IntMonth, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the IntYear property</summary>
		Public Overridable Property IntYear() As System.Int32
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.IntYear, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				Me.SetValue(EmployeeDeductionFieldIndex.IntYear, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrEmployeeDeductionTypeId property</summary>
		Public Overridable Property StrEmployeeDeductionTypeId() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrEmployeeDeductionTypeId, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the IntSort property</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.IntSort, True), System.Int32)
			End Get
			Set(ByVal value As System.Int32)
				Me.SetValue(EmployeeDeductionFieldIndex.IntSort, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrDetail property</summary>
		Public Overridable Property StrDetail() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrDetail, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrDetail, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrCurrencyId property</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrCurrencyId, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrCurrencyId, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the DecExchangeRate property</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.DecExchangeRate, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue(EmployeeDeductionFieldIndex.DecExchangeRate, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the DecAmount property</summary>
		Public Overridable Property DecAmount() As System.Double
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.DecAmount, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue(EmployeeDeductionFieldIndex.DecAmount, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the DecAmountRate property</summary>
		Public Overridable Property DecAmountRate() As System.Double
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.DecAmountRate, True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				Me.SetValue(EmployeeDeductionFieldIndex.DecAmountRate, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the SintRecVer property</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set(ByVal value As System.Int16)
				Me.SetValue(EmployeeDeductionFieldIndex.SintRecVer, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the DtmDateEntered property</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue(EmployeeDeductionFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrUserName property</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrUserName, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrUserName, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrTerminalName property</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrTerminalName, value, True)
			End Set
		End Property
		''' <summary>Gets / sets the value of the StrVer property</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(Me.GetValue(EmployeeDeductionFieldIndex.StrVer, True), System.String)
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(EmployeeDeductionFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'CurrencyEntity' which has to be handled as an 1:1 relation.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(False)
			End Get
			Set(ByVal value As CurrencyEntity)
				' During deserialization the link is wired directly, because the related entity is
				' still being rebuilt and cannot be signalled. Otherwise this setter never writes
				' _currency itself. The change goes to the related entity, and the field is only
				' assigned when SetRelatedEntity or UnsetRelatedEntity of this class is reached.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					If value Is Nothing Then
						If Not _currency Is Nothing Then
							_currency.UnsetRelatedEntity(Me, "EmployeeDeduction")
						End If
					Else
						' Assigning the instance that is already linked does nothing, which avoids
						' tearing down and rebuilding the same sync.
						If Not _currency Is value Then
							value.SetRelatedEntity(Me, "EmployeeDeduction")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Determines whether the related entity of type CurrencyEntity should always be refetched when the property GetSingleCurrency is called, or only if it hasn't been fetched yet.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Determines whether the related entity of type CurrencyEntity is already fetched. If false and the related entity is requested it will fetch the entity. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(ByVal value As Boolean)
				' Switching the flag from True to False drops the cached entity, so the next
				' getter fetches it again. Setting it to True does not fetch anything. Setting it
				' to False when it is already False leaves the reference untouched.
				If _alreadyFetchedCurrency And Not value Then
					_currency = Nothing
				End If
				_alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Will return a new, empty entity if the relatedentity of type CurrencyEntity was not found in the persistent storage. If false, it will return null. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'EmployeeEntity' which has to be handled as an 1:1 relation.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(False)
			End Get
			Set(ByVal value As EmployeeEntity)
				' Same rules as the Currency setter. Outside deserialization, the change is routed
				' through the related EmployeeEntity.
				If Me.IsDeserializing Then
					SetupSyncEmployee(value)
				Else
					If value Is Nothing Then
						If Not _employee Is Nothing Then
							_employee.UnsetRelatedEntity(Me, "EmployeeDeduction")
						End If
					Else
						If Not _employee Is value Then
							value.SetRelatedEntity(Me, "EmployeeDeduction")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Determines whether the related entity of type EmployeeEntity should always be refetched when the property GetSingleEmployee is called, or only if it hasn't been fetched yet.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployee = value
			End Set
		End Property

		''' <summary>Determines whether the related entity of type EmployeeEntity is already fetched. If false and the related entity is requested it will fetch the entity. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(ByVal value As Boolean)
				' As with Currency, clearing a True flag drops the cached employee.
				If _alreadyFetchedEmployee And Not value Then
					_employee = Nothing
				End If
				_alreadyFetchedEmployee = value
			End Set
		End Property

		''' <summary>Will return a new, empty entity if the relatedentity of type EmployeeEntity was not found in the persistent storage. If false, it will return null. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'EmployeeDeductionTypeEntity' which has to be handled as an 1:1 relation.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property EmployeeDeductionType() As EmployeeDeductionTypeEntity
			Get
				Return GetSingleEmployeeDeductionType(False)
			End Get
			Set(ByVal value As EmployeeDeductionTypeEntity)
				' Same rules as the Currency setter. Outside deserialization, the change is routed
				' through the related EmployeeDeductionTypeEntity.
				If Me.IsDeserializing Then
					SetupSyncEmployeeDeductionType(value)
				Else
					If value Is Nothing Then
						If Not _employeeDeductionType Is Nothing Then
							_employeeDeductionType.UnsetRelatedEntity(Me, "EmployeeDeduction")
						End If
					Else
						If Not _employeeDeductionType Is value Then
							value.SetRelatedEntity(Me, "EmployeeDeduction")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Determines whether the related entity of type EmployeeDeductionTypeEntity should always be refetched when the property GetSingleEmployeeDeductionType is called, or only if it hasn't been fetched yet.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchEmployeeDeductionType() As Boolean
			Get
				Return _alwaysFetchEmployeeDeductionType
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDeductionType = value
			End Set
		End Property

		''' <summary>Determines whether the related entity of type EmployeeDeductionTypeEntity is already fetched. If false and the related entity is requested it will fetch the entity. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDeductionType() As Boolean
			Get
				Return _alreadyFetchedEmployeeDeductionType
			End Get
			Set(ByVal value As Boolean)
				' As with Currency, clearing a True flag drops the cached deduction type.
				If _alreadyFetchedEmployeeDeductionType And Not value Then
					_employeeDeductionType = Nothing
				End If
				_alreadyFetchedEmployeeDeductionType = value
			End Set
		End Property

		''' <summary>Will return a new, empty entity if the relatedentity of type EmployeeDeductionTypeEntity was not found in the persistent storage. If false, it will return null. </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property EmployeeDeductionTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeDeductionTypeReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_employeeDeductionTypeReturnsNewIfNotFound = value
			End Set
		End Property





		''' <summary>Returns info about what kind of inheritance this entity is involved in.</summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns if this entity is a subtype in an inheritance structure.</summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the value object which represents this entity instance.</summary>
		<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As System.Int32
			Get
				Return CInt(EntityType.EmployeeDeductionEntity)
			End Get
		End Property

#End Region


		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As System.Int32) As Boolean
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful.</param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As System.Int32, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Reloads by the current CntId. If CntId was changed in memory, a different row is
			' loaded.
			Return Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function
		
		''' <summary>Returns true if the original value for the field indicated through the passed EmployeeDeductionFieldIndex enum value is NULL, false otherwise. </summary>
		''' <param name="fieldIndex">Index of the field to test if its original value is NULL</param>
		''' <returns>true if the original value is NULL, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeDeductionFieldIndex) As Boolean
			' Checks the field's original value, which is the value as fetched. The next method
			' checks the current value, including unsaved edits.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field indicated through the passed EmployeeDeductionFieldIndex enum value is NULL, false otherwise. </summary>
		''' <param name="fieldIndex">Index of the field to test if it's current value is NULL</param>
		''' <returns>true if the current value is NULL, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeDeductionFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Gets all relations of the EmployeeDeductionEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			Return New EmployeeDeductionRelations().GetAllRelations()
		End Function
		

		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'CurrencyEntity'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' </returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'CurrencyEntity'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' </returns>
		Public Overridable Function GetSingleCurrency(forceFetch As Boolean) As CurrencyEntity
			' Lazy load runs only when the related record is not yet cached, or when forceFetch or
			' AlwaysFetchCurrency is set. It never runs while serializing, deserializing or in
			' design mode, because a database read in the middle of those would corrupt the object
			' graph being built. In every other case the cached _currency is returned as it
			' stands, even if that is Nothing.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasLoadedSingleCurrency As Boolean = False
				Dim lazyLoadingShouldOccur As Boolean = Me.CheckIfLazyLoadingShouldOccur(EmployeeDeductionEntityBase.Relations.CurrencyEntityUsingStrCurrencyId)
				' The probe entity joins this entity's transaction before it is fetched, so the
				' read sees uncommitted rows and locks from that transaction. It is taken out
				' again below when nothing was loaded.
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If
				hasLoadedSingleCurrency = False
				If lazyLoadingShouldOccur Then
					' The related record is looked up by this entity's StrCurrencyId. A null or
					' unknown key simply yields no row.
					hasLoadedSingleCurrency = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If hasLoadedSingleCurrency Then
					If Me.ActiveContext IsNot Nothing Then
						' With an active context, the context's own instance for this primary key
						' replaces the freshly fetched one. This keeps one object per record
						' inside the context.
						newEntity = CType(Me.ActiveContext.[Get](newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					If _currencyReturnsNewIfNotFound Then
						' The record was not found and ReturnsNewIfNotFound is on. If a fetch was
						' attempted, an empty CurrencyEntity replaces whatever was linked. If lazy
						' loading was ruled out, the empty entity is attached only when nothing is
						' linked, so an entity assigned by hand is kept.
						If lazyLoadingShouldOccur OrElse (Not lazyLoadingShouldOccur AndAlso _currency Is Nothing) Then
							Me.Currency = newEntity
						End If
					Else
						' The record was not found and ReturnsNewIfNotFound is off, so the link is
						' cleared through the setter. This runs even when lazy loading was ruled
						' out, so any Currency assigned by hand is dropped here.
						Me.Currency = Nothing
					End If
				End If
				' A miss leaves the flag False, so the next read of Currency tries the database
				' again instead of caching the empty result.
				_alreadyFetchedCurrency = hasLoadedSingleCurrency
				If Me.ParticipatesInTransaction AndAlso Not hasLoadedSingleCurrency Then
					' The probe entity is removed only when nothing was loaded. A loaded entity
					' stays enlisted in the transaction.
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function
		
		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'EmployeeEntity'</summary>
		''' <returns>A fetched entity of type 'EmployeeEntity' </returns>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(False)
		End Function

		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'EmployeeEntity'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'EmployeeEntity' </returns>
		Public Overridable Function GetSingleEmployee(forceFetch As Boolean) As EmployeeEntity
			If (Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasLoadedSingleEmployee As Boolean = False
				' Same rules as GetSingleCurrency, applied to the Employee link through
				' StrEmployeeId.
				Dim lazyLoadingShouldOccur As Boolean = Me.CheckIfLazyLoadingShouldOccur(EmployeeDeductionEntityBase.Relations.EmployeeEntityUsingStrEmployeeId)
				Dim newEntity As EmployeeEntity = New EmployeeEntity()
				If Me.ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If
				hasLoadedSingleEmployee = False
				If lazyLoadingShouldOccur Then
					hasLoadedSingleEmployee = newEntity.FetchUsingPK(Me.StrEmployeeId)
				End If
				If hasLoadedSingleEmployee Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), EmployeeEntity)
					End If
					Me.Employee = newEntity
				Else
					If _employeeReturnsNewIfNotFound Then
						If lazyLoadingShouldOccur OrElse (Not lazyLoadingShouldOccur AndAlso _employee Is Nothing) Then
							Me.Employee = newEntity
						End If
					Else
						Me.Employee = Nothing
					End If
				End If
				_alreadyFetchedEmployee = hasLoadedSingleEmployee
				If Me.ParticipatesInTransaction AndAlso Not hasLoadedSingleEmployee Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employee
		End Function
		
		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'EmployeeDeductionTypeEntity'</summary>
		''' <returns>A fetched entity of type 'EmployeeDeductionTypeEntity' </returns>
		Public Overridable Function GetSingleEmployeeDeductionType() As EmployeeDeductionTypeEntity
			Return GetSingleEmployeeDeductionType(False)
		End Function

		''' <summary>Retrieves, using an 1:1 relation the related entity of type 'EmployeeDeductionTypeEntity'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'EmployeeDeductionTypeEntity' </returns>
		Public Overridable Function GetSingleEmployeeDeductionType(forceFetch As Boolean) As EmployeeDeductionTypeEntity
			If (Not _alreadyFetchedEmployeeDeductionType Or forceFetch Or _alwaysFetchEmployeeDeductionType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim hasLoadedSingleEmployeeDeductionType As Boolean = False
				' Same rules as GetSingleCurrency, applied to the EmployeeDeductionType link
				' through StrEmployeeDeductionTypeId.
				Dim lazyLoadingShouldOccur As Boolean = Me.CheckIfLazyLoadingShouldOccur(EmployeeDeductionEntityBase.Relations.EmployeeDeductionTypeEntityUsingStrEmployeeDeductionTypeId)
				Dim newEntity As EmployeeDeductionTypeEntity = New EmployeeDeductionTypeEntity()
				If Me.ParticipatesInTransaction Then
					Transaction.Add(newEntity)
				End If
				hasLoadedSingleEmployeeDeductionType = False
				If lazyLoadingShouldOccur Then
					hasLoadedSingleEmployeeDeductionType = newEntity.FetchUsingPK(Me.StrEmployeeDeductionTypeId)
				End If
				If hasLoadedSingleEmployeeDeductionType Then
					If Me.ActiveContext IsNot Nothing Then
						newEntity = CType(Me.ActiveContext.[Get](newEntity), EmployeeDeductionTypeEntity)
					End If
					Me.EmployeeDeductionType = newEntity
				Else
					If _employeeDeductionTypeReturnsNewIfNotFound Then
						If lazyLoadingShouldOccur OrElse (Not lazyLoadingShouldOccur AndAlso _employeeDeductionType Is Nothing) Then
							Me.EmployeeDeductionType = newEntity
						End If
					Else
						Me.EmployeeDeductionType = Nothing
					End If
				End If
				_alreadyFetchedEmployeeDeductionType = hasLoadedSingleEmployeeDeductionType
				If Me.ParticipatesInTransaction AndAlso Not hasLoadedSingleEmployeeDeductionType Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _employeeDeductionType
		End Function
		
		Protected Overrides Sub AddInternalsToContext()
			' The active context is pushed only to related entities already loaded. Entities
			' loaded later take it from the getter through ActiveContext.Get.
			If _currency IsNot Nothing Then
				_currency.ActiveContext = Me.ActiveContext
			End If
			If _employee IsNot Nothing Then
				_employee.ActiveContext = Me.ActiveContext
			End If
			If _employeeDeductionType IsNot Nothing Then
				_employeeDeductionType.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary>Called from the base class' Save() method, this method will save the current entity into the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' The cast assumes CreateDAOInstance returns an EmployeeDeductionDAO. An override
			' returning another DAO type makes this throw InvalidCastException.
			Dim dao As DaoClasses.EmployeeDeductionDAO = CType(Me.CreateDAOInstance(), DaoClasses.EmployeeDeductionDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Called from the base class' Save() method, this method will update the current entity into the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As DaoClasses.EmployeeDeductionDAO = CType(Me.CreateDAOInstance(), DaoClasses.EmployeeDeductionDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Called from the base class' Save() method, this method will update the current (not persisted) entity using the filter specified as the entity to persist.</summary>
		''' <param name="updateRestriction">The filter to use in the Where clause in the update query.</param>
		''' <returns>true if succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As DaoClasses.EmployeeDeductionDAO = CType(Me.CreateDAOInstance(), DaoClasses.EmployeeDeductionDAO)
			' The save becomes an UPDATE filtered by updateRestriction, so it can affect rows
			' other than this entity's primary key.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes the current instance </summary>
		''' <param name="validatorToUse">validator object to use for all fields</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()

			Me.Fields = CreateFields()
			' A parameterless construction is always new, so saving it inserts a row.
			Me.IsNew = True

			Me.Validator = validatorToUse

			Me.InitClassMembers()

			OnInitialized()
		End Sub

		''' <summary>Creates the Fields object this Entity instance will use.</summary>
		''' <returns>The fully initialized Fields object to use for this type.</returns>
		Protected Overridable Function CreateFields() As IEntityFields
			Return LORLETO.MelvoLor.DAL.FactoryClasses.EntityFieldsFactory.CreateEntityFieldsObject(DAL.EntityType.EmployeeDeductionEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates a new instance of the ITypeDefaultValue type used to provide type based default values to newly created entity field objects.</summary>
		''' <returns>ITypeDefaultValue implementation</returns>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function
		
		''' <summary>Gets all related data objects which are related with this entity.</summary>
		''' <returns>A dictionary with per related field name the related entity</returns>
		Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, System.Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
			' All three keys are always present, and their values may be Nothing.
			toReturn.Add("Currency", _currency)
			toReturn.Add("Employee", _employee)
			toReturn.Add("EmployeeDeductionType", _employeeDeductionType)
			Return toReturn
		End Function

		''' <summary>Initializes the current instance </summary>
		''' <param name="cntId">PK value for EmployeeDeduction which data should be fetched into this EmployeeDeduction object</param>
		''' <param name="validator">The custom validator object for this EmployeeDeductionEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Protected Overridable Sub InitClassFetch(ByVal cntId As System.Int32, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()

			Me.Validator = validator

			' Members are initialised before the fields exist and before the fetch, so a prefetch
			' path filling related entities during the fetch is not wiped afterwards.
			' InitClassEmpty uses the opposite order because it does not fetch.
			Me.InitClassMembers()

			Me.Fields = CreateFields()
			Dim isFound As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)

			' A primary key with no row leaves the entity new. Example: New
			' EmployeeDeductionEntity(42) with no row 42 gives IsNew = True and CntId = 42, so a
			' later save inserts it.
			Me.IsNew = Not(isFound)

			OnInitialized()
		End Sub

		''' <summary>Initializes the member members of this entity instance </summary>
		Private Sub InitClassMembers()
			_currency = Nothing
			' Defaults to True, so reading Currency on a record whose currency row is missing
			' returns an empty entity rather than Nothing.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_employee = Nothing
			_employeeReturnsNewIfNotFound = True
			_alwaysFetchEmployee = False
			_alreadyFetchedEmployee = False
			_employeeDeductionType = Nothing
			_employeeDeductionTypeReturnsNewIfNotFound = True
			_alwaysFetchEmployeeDeductionType = False
			_alreadyFetchedEmployeeDeductionType = False
			

			' Runs after all defaults are set, so whatever it applies sees the entity in its
			' initial state.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

		''' <summary>Used to obtain type-safe member names, e.g., to be used with the SortClause object constructor.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Private constructor, because only the shared names are meant to be used.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>The Currency member name.</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>The Employee member name.</summary>
			Public Shared ReadOnly Employee As String = "Employee"
			''' <summary>The EmployeeDeductionType member name.</summary>
			Public Shared ReadOnly EmployeeDeductionType As String = "EmployeeDeductionType"
		End Class
	End Class
End Namespace
