Imports System.ComponentModel.Design.Serialization
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.ComponentModel


Namespace EntityClasses

	'''<summary>
	''' Base class for the EmployeeAdditionEntity class.
	'''</summary>
	<Serializable()> _
	Public MustInherit Class EmployeeAdditionEntityBase : Inherits CommonEntityBase



		#Region "Class Member Declarations"
		''' <summary>
		''' There are three n:1 related entities. Each has a cached reference and three flags:
		''' always fetch, already fetched, and whether a failed lookup yields an empty new entity.
		''' </summary>
		Private WithEvents _currency As CurrencyEntity
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _employee As EmployeeEntity
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee, _employeeReturnsNewIfNotFound As Boolean
		Private WithEvents _employeeAdditionType As EmployeeAdditionTypeEntity
		Private _alwaysFetchEmployeeAdditionType, _alreadyFetchedEmployeeAdditionType, _employeeAdditionTypeReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
		#End Region

		''' <summary> Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or a derived entity class is constructed. </summary>
		Shared Sub New()
			' Runs once, before the first instance of this or a derived class. The tables are
			' shared by all instances.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
			InitClassEmpty(Nothing)
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>This constructor will automatically fetch the entity, since the PK values which are passed to this constructor are supplied.</remarks>
		Public Sub New(ByVal cntId As Integer)
			MyBase.New()
			InitClassFetch(cntId, Nothing, Nothing )
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>This constructor will automatically fetch the entity, since the PK values which are passed to this constructor are supplied.</remarks>
		Public Sub New(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			InitClassFetch(cntId, Nothing, prefetchPathToUse )
		End Sub

		''' <summary> CTor</summary>
		''' <remarks>This constructor will automatically fetch the entity, since the PK values which are passed to this constructor are supplied.</remarks>
		Public Sub New(ByVal cntId As Integer, ByVal validator As IValidator )
			MyBase.New()
			InitClassFetch(cntId, validator, Nothing )
		End Sub


		''' <summary> Protected CTor for deserialization.</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			
			' The keys must match those written in GetObjectData. AfterSave handlers are not part
			' of the serialized data, so they are attached again here for each related entity that
			' came back.
			_currency = DirectCast(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			If(_currency IsNot Nothing) Then
				AddHandler _currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			_currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			_alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			_alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			_employee = DirectCast(info.GetValue("_employee", GetType(EmployeeEntity)), EmployeeEntity)
			If(_employee IsNot Nothing) Then
				AddHandler _employee.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeReturnsNewIfNotFound = info.GetBoolean("_employeeReturnsNewIfNotFound")
			_alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			_alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")

			_employeeAdditionType = DirectCast(info.GetValue("_employeeAdditionType", GetType(EmployeeAdditionTypeEntity)), EmployeeAdditionTypeEntity)
			If(_employeeAdditionType IsNot Nothing) Then
				AddHandler _employeeAdditionType.AfterSave, AddressOf OnEntityAfterSave
			End If
			_employeeAdditionTypeReturnsNewIfNotFound = info.GetBoolean("_employeeAdditionTypeReturnsNewIfNotFound")
			_alwaysFetchEmployeeAdditionType = info.GetBoolean("_alwaysFetchEmployeeAdditionType")
			_alreadyFetchedEmployeeAdditionType = info.GetBoolean("_alreadyFetchedEmployeeAdditionType")

			' This runs last, after every member of this class has been restored.
			FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary> Performs a desync setup for all fields in this entity which have backing fields in a FK related entity</summary>
		''' <remarks>The entities which have fields of this entity as FK are NOT the target of this call.</remarks>
		''' <param name="fieldIndex">Index of the field which value was changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Select Case CType(fieldIndex, EmployeeAdditionFieldIndex)
				Case EmployeeAdditionFieldIndex.StrEmployeeId
					' The FK value has just changed, so the loaded Employee no longer matches it.
					' The reference is dropped without resetting the FK field, because a reset
					' would wipe the new value. The fetched flag is cleared so the next read loads
					' the entity for the new key.
					DesetupSyncEmployee(True, False)
					_alreadyFetchedEmployee = False
				Case EmployeeAdditionFieldIndex.StrEmployeeAdditionTypeId
					DesetupSyncEmployeeAdditionType(True, False)
					_alreadyFetchedEmployeeAdditionType = False
				Case EmployeeAdditionFieldIndex.StrCurrencyId
					' Same rule as for the employee key: drop the stale Currency, keep the new
					' StrCurrencyId, and force a reload on the next read.
					DesetupSyncCurrency(True, False)
					_alreadyFetchedCurrency = False
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
		End Sub



		''' <summary>
		''' Will return the inheritance info provider for this entity's hierarchy
		''' </summary>
		''' <returns>IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function


		''' <summary> Runs code which has to be executed after deserialization was finished.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After reading XML, any related entity that is present counts as fetched, so a later
			' read of the property returns it instead of going to the database. A missing one is
			' lazy loaded.
			_alreadyFetchedCurrency = Not(_currency Is Nothing)
			_alreadyFetchedEmployee = Not(_employee Is Nothing)
			_alreadyFetchedEmployeeAdditionType = Not(_employeeAdditionType Is Nothing)
		End Sub



		''' <summary> Creates new instance of RelationCollection containing the IEntityRelation objects to walk this relation</summary>
		''' <param name="fieldName">Filedname for which relations have to be retrieved</param>
		''' <returns>Requested relations in a RelationCollection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary> Creates new instance of RelationCollection containing the IEntityRelation objects to walk this relation</summary>
		''' <param name="fieldName">Filedname for which relations have to be retrieved</param>
		''' <returns>Requested relations in a RelationCollection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' The names must match the property names and MemberNames. An unknown name yields an
			' empty collection rather than an error.
			Select Case fieldName
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeId)
				Case "EmployeeAdditionType"
					toReturn.Add(Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId)
				Case Else
			End Select
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info"></param>
		''' <param name="context"></param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			Dim toAdd As IEntity = Nothing
			toAdd = Nothing
			' An entity marked for deletion serializes without its related entities, and the
			' receiver gets Nothing for all three. The flags are still written unchanged.
			If Not MarkedForDeletion Then
				toAdd = _currency
			End If
			info.AddValue("_currency", toAdd)
			info.AddValue("_currencyReturnsNewIfNotFound", _currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", _alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", _alreadyFetchedCurrency)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _employee
			End If
			info.AddValue("_employee", toAdd)
			info.AddValue("_employeeReturnsNewIfNotFound", _employeeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			toAdd = Nothing
			If Not MarkedForDeletion Then
				toAdd = _employeeAdditionType
			End If
			info.AddValue("_employeeAdditionType", toAdd)
			info.AddValue("_employeeAdditionTypeReturnsNewIfNotFound", _employeeAdditionTypeReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchEmployeeAdditionType", _alwaysFetchEmployeeAdditionType)
			info.AddValue("_alreadyFetchedEmployeeAdditionType", _alreadyFetchedEmployeeAdditionType)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					_alreadyFetchedCurrency = True
					' The flag is set before the assignment because the assignment calls back into
					' SetupSyncCurrency, which passes _alreadyFetchedCurrency on to the sync
					' setup.
					Me.Currency = DirectCast(entity, CurrencyEntity)
				Case "Employee"
					_alreadyFetchedEmployee = True
					Me.Employee = DirectCast(entity, EmployeeEntity)
				Case "EmployeeAdditionType"
					_alreadyFetchedEmployeeAdditionType = True
					Me.EmployeeAdditionType = DirectCast(entity, EmployeeAdditionTypeEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			Select Case fieldName
				Case "Currency"
					SetupSyncCurrency(relatedEntity)
				Case "Employee"
					SetupSyncEmployee(relatedEntity)
				Case "EmployeeAdditionType"
					SetupSyncEmployeeAdditionType(relatedEntity)
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity() </summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Currency"
					' The call comes from the related side, so it is not signalled back, since
					' that would recurse. The StrCurrencyId field is reset.
					DesetupSyncCurrency(False, True)
				Case "Employee"
					DesetupSyncEmployee(False, True)
				Case "EmployeeAdditionType"
					DesetupSyncEmployeeAdditionType(False, True)
				Case Else
			End Select
		End Sub

		''' <summary> Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' No entity holds an FK to this one, so this list is always empty.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with 0 or more IEntity objects, referenced by this entity</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As New List(Of IEntity)()
			' Only related entities that are already loaded are listed, in the order currency,
			' employee, addition type.
			If Not _currency Is Nothing Then
				toReturn.Add(_currency)
			End If
			If Not _employee Is Nothing Then
				toReturn.Add(_employee)
			End If
			If Not _employeeAdditionType Is Nothing Then
				toReturn.Add(_employeeAdditionType)
			End If
			Return toReturn
		End Function

		''' <summary> Gets a List of all entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection objects, referenced by this entity</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As New List(Of IEntityCollection)()
			Return toReturn
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer) As Boolean
			Return FetchUsingPK(cntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(cntId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Public Function FetchUsingPK(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(cntId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches the Entity from the persistent storage. Refetch is used to re-load an Entity which is marked "Out-of-sync", due to a save action.</summary>
		''' <returns>true if Refetch succeeded, false otherwise</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the current CntId. If the PK was changed in memory, that other row is read.
			Return Fetch(Me.CntId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Returns true if the original value for the field with the fieldIndex passed in, read from the persistent storage was NULL, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was NULL in the persistent storage</param>
		''' <returns>true if the field with the passed in index was NULL in the persistent storage, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeAdditionFieldIndex) As Boolean
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Returns true if the current value for the field with the fieldIndex passed in represents null/not defined, false otherwise.</summary>
		''' <param name="fieldIndex">Index of the field to test if its currentvalue is null/undefined</param>
		''' <returns>true if the field's value isn't defined yet, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeAdditionFieldIndex) As Boolean
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = new Dictionary(Of String, String)()
			_fieldsCustomProperties = new Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = new Dictionary(Of String, String)()
			' Every field gets its own empty table, keyed by field name. The key set must stay in
			' step with the field list, because indexing by a missing name throws
			' KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeAdditionId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntMonth", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntYear", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeAdditionTypeId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDetail", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmount", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = new Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
		#End Region

		#Region "Custom Methods"
		''' <summary> Sets the related entity property to NULL, ensures the relations are unset without affecting the foreign key fields.</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call RemoveSyncedEntity on the related entity, which in case of 1:1 will set the related entity's properties to null.</param>
		''' <param name="resetFKFields">if true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' A new delegate for the same method and instance compares equal, so this one can
			' remove the handler attached in SetupSyncCurrency.
			MyBase.PerformDesetupSyncRelatedEntity( _currency, new PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "EmployeeAddition", resetFKFields, New Integer() { CInt(EmployeeAdditionFieldIndex.StrCurrencyId) } )
			' The member is cleared only after the base call. Clearing it first would hand the
			' base call Nothing instead of the instance whose handler must be detached.
			_currency = Nothing
		End Sub

		''' <summary> setups the sync logic for member _currency</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' Reassigning the current instance does nothing. Otherwise the old relation is torn
			' down, with its FK field reset, before the new entity is wired in.
			If(Not _currency Is relatedEntity) Then
				DesetupSyncCurrency(True, True)
				_currency = DirectCast(relatedEntity, CurrencyEntity)
				MyBase.PerformSetupSyncRelatedEntity( _currency, new PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, new String() {  } )
			End If
		End Sub

		''' <summary> Handles property changed events of related entities, to be able to track dependent changes</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnCurrencyPropertyChanged( sender As Object, e as System.ComponentModel.PropertyChangedEventArgs)
			' No property of the currency affects this entity, so every change is ignored. The
			' handler exists so the sync setup has a method to attach and detach.
			Select Case e.PropertyName
				Case Else
					' unhandled property.
			End Select
		End Sub
		''' <summary> Sets the related entity property to NULL, ensures the relations are unset without affecting the foreign key fields.</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call RemoveSyncedEntity on the related entity, which in case of 1:1 will set the related entity's properties to null.</param>
		''' <param name="resetFKFields">if true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity( _employee, new PropertyChangedEventHandler( AddressOf OnEmployeePropertyChanged ), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, signalRelatedEntity, "EmployeeAddition", resetFKFields, New Integer() { CInt(EmployeeAdditionFieldIndex.StrEmployeeId) } )
			_employee = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employee</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployee(ByVal relatedEntity As IEntity)
			If(Not _employee Is relatedEntity) Then
				DesetupSyncEmployee(True, True)
				_employee = DirectCast(relatedEntity, EmployeeEntity)
				MyBase.PerformSetupSyncRelatedEntity( _employee, new PropertyChangedEventHandler( AddressOf OnEmployeePropertyChanged ), "Employee", Relations.EmployeeEntityUsingStrEmployeeId, True, _alreadyFetchedEmployee, new String() {  } )
			End If
		End Sub

		''' <summary> Handles property changed events of related entities, to be able to track dependent changes</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnEmployeePropertyChanged( sender As Object, e as System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' unhandled property.
			End Select
		End Sub
		''' <summary> Sets the related entity property to NULL, ensures the relations are unset without affecting the foreign key fields.</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call RemoveSyncedEntity on the related entity, which in case of 1:1 will set the related entity's properties to null.</param>
		''' <param name="resetFKFields">if true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeAdditionType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			MyBase.PerformDesetupSyncRelatedEntity( _employeeAdditionType, new PropertyChangedEventHandler( AddressOf OnEmployeeAdditionTypePropertyChanged ), "EmployeeAdditionType", Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, True, signalRelatedEntity, "EmployeeAddition", resetFKFields, New Integer() { CInt(EmployeeAdditionFieldIndex.StrEmployeeAdditionTypeId) } )
			_employeeAdditionType = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employeeAdditionType</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeeAdditionType(ByVal relatedEntity As IEntity)
			If(Not _employeeAdditionType Is relatedEntity) Then
				DesetupSyncEmployeeAdditionType(True, True)
				_employeeAdditionType = DirectCast(relatedEntity, EmployeeAdditionTypeEntity)
				MyBase.PerformSetupSyncRelatedEntity( _employeeAdditionType, new PropertyChangedEventHandler( AddressOf OnEmployeeAdditionTypePropertyChanged ), "EmployeeAdditionType", Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId, True, _alreadyFetchedEmployeeAdditionType, new String() {  } )
			End If
		End Sub

		''' <summary> Handles property changed events of related entities, to be able to track dependent changes</summary>
		''' <param name="sender">Sender of the event</param>
		''' <param name="e">Event args</param>
		Private Sub OnEmployeeAdditionTypePropertyChanged( sender As Object, e as System.ComponentModel.PropertyChangedEventArgs)
			Select Case e.PropertyName
				Case Else
					' unhandled property.
			End Select
		End Sub


		''' <summary>Gets the relations of this entity which belong to a collection other than a DynamicRelationEntityCollection. </summary>
		''' <returns>a list of IEntityRelation instances, which represent the relations of this entity with other entities.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return new EmployeeAdditionRelations().GetAllRelations()
		End Function

		#End Region


		#Region "Custom  EntityCollection Getters"

		''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>a CurrencyEntity</returns>
		''' <remarks>This method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(false)
		End Function

		''' <summary> Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>a CurrencyEntity</returns>
		''' <remarks>If forceFetch is true, then this method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' Nothing is fetched while serializing, deserializing or in design mode. The cached
			' reference is returned as it is, even when forceFetch is True.
			If((Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode) Then
				Dim shouldDoLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.CurrencyEntityUsingStrCurrencyId ) 
				Dim newEntity as CurrencyEntity = New CurrencyEntity()
				If(Me.ParticipatesInTransaction) Then
					' The probe entity joins this entity's transaction before the fetch so the
					' read runs inside that transaction. It is taken out again below when nothing
					' was fetched, so no empty entity stays enlisted.
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = false
				If shouldDoLazyLoading Then
					' The lookup key is this entity's StrCurrencyId, not the key of any cached
					' Currency.
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If

				If( fetchResult ) Then
					If(Not ActiveContext Is Nothing) Then
						' Inside a context, the instance the context already holds for this PK is
						' used instead, so one key maps to one object.
						newEntity = DirectCast(ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Currency = newEntity
				ElseIf _currencyReturnsNewIfNotFound Then
					' When lazy loading is suppressed, a Currency that is already set is kept, and
					' the empty entity only fills an empty slot. When a lookup did run and found
					' nothing, the empty entity replaces whatever was there.
					If shouldDoLazyLoading OrElse (Not shouldDoLazyLoading AndAlso _currency  is Nothing )Then
						Currency = newEntity
					End If
				Else
					Currency = Nothing
				End If
				' A failed or suppressed fetch leaves the flag False, so the next read of Currency
				' tries again. With CurrencyReturnsNewIfNotFound set and lazy loading allowed,
				' each such read replaces the reference with a fresh empty CurrencyEntity.
				_alreadyFetchedCurrency = fetchResult

				If(Me.ParticipatesInTransaction AndAlso Not fetchResult) Then
					Me.Transaction.Remove(newEntity)				
				End If
			End If
			Return _currency
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'n:1'</summary>
		''' <returns>a EmployeeEntity</returns>
		''' <remarks>This method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleEmployee() As EmployeeEntity
			Return GetSingleEmployee(false)
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>a EmployeeEntity</returns>
		''' <remarks>If forceFetch is true, then this method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleEmployee(ByVal forceFetch As Boolean) As EmployeeEntity
			' Same rules as GetSingleCurrency, keyed on StrEmployeeId.
			If((Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode) Then
				Dim shouldDoLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.EmployeeEntityUsingStrEmployeeId ) 
				Dim newEntity as EmployeeEntity = New EmployeeEntity()
				If(Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = false
				If shouldDoLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrEmployeeId)
				End If

				If( fetchResult ) Then
					If(Not ActiveContext Is Nothing) Then
						newEntity = DirectCast(ActiveContext.Get(newEntity), EmployeeEntity)
					End If
					Employee = newEntity
				ElseIf _employeeReturnsNewIfNotFound Then
					If shouldDoLazyLoading OrElse (Not shouldDoLazyLoading AndAlso _employee  is Nothing )Then
						Employee = newEntity
					End If
				Else
					Employee = Nothing
				End If
				_alreadyFetchedEmployee = fetchResult

				If(Me.ParticipatesInTransaction AndAlso Not fetchResult) Then
					Me.Transaction.Remove(newEntity)				
				End If
			End If
			Return _employee
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeAdditionTypeEntity', using a relation of type 'n:1'</summary>
		''' <returns>a EmployeeAdditionTypeEntity</returns>
		''' <remarks>This method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleEmployeeAdditionType() As EmployeeAdditionTypeEntity
			Return GetSingleEmployeeAdditionType(false)
		End Function

		''' <summary> Retrieves the related entity of type 'EmployeeAdditionTypeEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>a EmployeeAdditionTypeEntity</returns>
		''' <remarks>If forceFetch is true, then this method makes a call to the database if the current referenced entity instance hasn't yet been read when this property is executed. If it is therefore not advised to call this method inside a (nested) fetch cycle.</remarks>
		Public Overridable Function GetSingleEmployeeAdditionType(ByVal forceFetch As Boolean) As EmployeeAdditionTypeEntity
			' Same rules as GetSingleCurrency, keyed on StrEmployeeAdditionTypeId.
			If((Not _alreadyFetchedEmployeeAdditionType Or forceFetch Or _alwaysFetchEmployeeAdditionType) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode) Then
				Dim shouldDoLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(Relations.EmployeeAdditionTypeEntityUsingStrEmployeeAdditionTypeId ) 
				Dim newEntity as EmployeeAdditionTypeEntity = New EmployeeAdditionTypeEntity()
				If(Me.ParticipatesInTransaction) Then
					Me.Transaction.Add(newEntity)
				End If

				Dim fetchResult As Boolean = false
				If shouldDoLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrEmployeeAdditionTypeId)
				End If

				If( fetchResult ) Then
					If(Not ActiveContext Is Nothing) Then
						newEntity = DirectCast(ActiveContext.Get(newEntity), EmployeeAdditionTypeEntity)
					End If
					EmployeeAdditionType = newEntity
				ElseIf _employeeAdditionTypeReturnsNewIfNotFound Then
					If shouldDoLazyLoading OrElse (Not shouldDoLazyLoading AndAlso _employeeAdditionType  is Nothing )Then
						EmployeeAdditionType = newEntity
					End If
				Else
					EmployeeAdditionType = Nothing
				End If
				_alreadyFetchedEmployeeAdditionType = fetchResult

				If(Me.ParticipatesInTransaction AndAlso Not fetchResult) Then
					Me.Transaction.Remove(newEntity)				
				End If
			End If
			Return _employeeAdditionType
		End Function


		Protected Overrides Sub AddInternalsToContext()
			' Only related entities that are already loaded are moved into the context. Ones not
			' yet fetched are matched to the context in the getter, through ActiveContext.Get.
			If(Not _currency Is Nothing) Then
				_currency.ActiveContext = ActiveContext
			End If
			If(Not _employee Is Nothing) Then
				_employee.ActiveContext = ActiveContext
			End If
			If(Not _employeeAdditionType Is Nothing) Then
				_employeeAdditionType.ActiveContext = ActiveContext
			End If
		End Sub
		#End Region


		
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As EmployeeAdditionDAO = CType(CreateDAOInstance(), EmployeeAdditionDAO)
			Return dao.AddNew(Fields, Transaction)
		End Function
		
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeeAdditionDAO = CType(CreateDAOInstance(), EmployeeAdditionDAO)
			Return dao.UpdateExisting(Fields, Transaction)
		End Function
		
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeeAdditionDAO = CType(CreateDAOInstance(), EmployeeAdditionDAO)
			' The restriction is passed on to the DAO, so the update is limited to rows that also
			' match it.
			Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
		End Function
		
		
		''' <summary> Initializes the class members</summary>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			Fields = CreateFields()
			' Marks the object as not yet stored, so a save inserts it.
			IsNew = True

			Validator = validatorToUse
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			OnInitialized()
		End Sub

		''' <summary> Creates an ORM Fields object for this type</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			' __LLBLGENPRO_USER_CODE_REGION_START CreateFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeAdditionEntity)
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function


		''' <summary> Creates a new transaction object.</summary>
		''' <param name="levelOfIsolation">The requested level of isolation.</param>
		''' <param name="name">The name of the transaction</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function


		''' <summary> Creates the type default value provider for this entity</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return new TypeDefaultValue()
		End Function
		

		''' <summary> Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public overrides function GetRelatedData() As Dictionary(Of String, Object)
			dim toReturn as new Dictionary(Of String, Object)()
			' All three keys are always present, with Nothing for a related entity that is not
			' loaded. The members are read directly, so no lazy load is triggered.
			toReturn.Add("Currency", _currency)
			toReturn.Add("Employee", _employee)
			toReturn.Add("EmployeeAdditionType", _employeeAdditionType)
			return toReturn
		end function

		''' <summary> Initializes the class with the passed in key values.</summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <param name="validatorToUse">The custom validator object for this EmployeeAdditionEntity</param>
		Protected Overridable Sub InitClassFetch(ByVal cntId As Integer, ByVal validatorToUse As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			' The validator and the member defaults are set before the fetch so both are in place
			' while the fields are filled.
			Validator = validatorToUse
			InitClassMembers()
			Fields = CreateFields()
			Dim wasSuccesful As Boolean = Fetch(cntId, prefetchPathToUse, Nothing, Nothing)
			' If no row has this key, the object stays usable as a new entity, and a save inserts
			' it.
			IsNew = Not wasSuccesful
			
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END

			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			
			' other members initialization
			_currency = Nothing
			' With these defaults, a failed lookup of a related entity gives an empty new entity
			' rather than Nothing.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = false
			_alreadyFetchedCurrency = false
			_employee = Nothing
			_employeeReturnsNewIfNotFound = True
			_alwaysFetchEmployee = false
			_alreadyFetchedEmployee = false
			_employeeAdditionType = Nothing
			_employeeAdditionTypeReturnsNewIfNotFound = True
			_alwaysFetchEmployeeAdditionType = false
			_alreadyFetchedEmployeeAdditionType = false
			' Runs after the defaults, so injected values can override them.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		
		''' <summary> Fetches the entity from the persistent storage. Fetch simply reads the entity into an EntityFields object. </summary>
		''' <param name="cntId">PK value for EmployeeAddition which data should be fetched into this EmployeeAddition object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		''' <param name="contextToUse">The context to add the entity to if the fetch was succesful. </param>
		''' <param name="excludedIncludedFields">The list of IEntityField objects which have to be excluded or included for the fetch.</param>
		''' <returns>True if succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal cntId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field 0 is CntId, the PK. Its value is forced in so FetchExisting filters on it.
				Fields(0).ForcedCurrentValueWrite(cntId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row is not an error. The fields never reach the Fetched state and
				' False is returned.
				Return (Fields.State = EntityState.Fetched)
			Finally
				' This runs even when the DAO throws, so OnFetch and OnFetchComplete always come
				' in pairs.
				OnFetchComplete()
			End Try
		End Function
		
		
		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeeAdditionDAO()
		End Function
		
		''' <summary> Creates a new instance of the EntityFactory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return new EmployeeAdditionEntityFactory()
		End Function

		''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As EmployeeAdditionRelations
			Get
				Return new EmployeeAdditionRelations()
			End Get
		End Property

#Region "Custom Property Hashtable Getters"
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns prefetch path elements so you can specify a path to fetch related entities (and their related entities) in the fetch action for this entity.</summary>
		''' <returns>IPrefetchPathElement instance pointing to a CurrencyEntity</returns>
		Public Shared ReadOnly Property PrefetchPathCurrency() As IPrefetchPathElement
			Get
				' This relies on the "Currency" case of GetRelationsForField returning exactly one
				' relation. Any other name gives an empty collection, and the (0) index would
				' throw.
				Return New PrefetchPathElement(New CurrencyCollection(), DirectCast(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.EmployeeAdditionEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns prefetch path elements so you can specify a path to fetch related entities (and their related entities) in the fetch action for this entity.</summary>
		''' <returns>IPrefetchPathElement instance pointing to a EmployeeEntity</returns>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeCollection(), DirectCast(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.EmployeeAdditionEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary> Returns prefetch path elements so you can specify a path to fetch related entities (and their related entities) in the fetch action for this entity.</summary>
		''' <returns>IPrefetchPathElement instance pointing to a EmployeeAdditionTypeEntity</returns>
		Public Shared ReadOnly Property PrefetchPathEmployeeAdditionType() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeAdditionTypeCollection(), DirectCast(GetRelationsForField("EmployeeAdditionType")(0), IEntityRelation), CInt(EntityType.EmployeeAdditionEntity), CInt(EntityType.EmployeeAdditionTypeEntity), 0, Nothing, Nothing, Nothing, "EmployeeAdditionType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		#End Region


		<Browsable(False), System.Xml.Serialization.XmlIgnore> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "EmployeeAdditionEntity"
			End Get
		End Property
		<Browsable(False), System.Xml.Serialization.XmlIgnore> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		<Browsable(False), System.Xml.Serialization.XmlIgnore> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property

		#Region "Custom Entity properties"
		''' <summary>
		''' The index passed to GetValue and SetValue is the field's position, 0 to 16, in the order
		''' the custom property table lists the fields. It must line up with
		''' EmployeeAdditionFieldIndex, which PerformDesyncSetupFKFieldChange compares against.
		''' </summary>
		Public Overridable Property CntId() As Integer
			Get
				' If GetValue yields Nothing, CType turns it into 0. TestCurrentFieldValueForNull
				' tells a null apart from a real 0.
				Return CType(GetValue(0, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(0, value, True)
			End Set
		End Property

		Public Overridable Property StrEmployeeAdditionId() As String
			Get
				Return CType(GetValue(1, True), String)
			End Get
			Set(value As String)
				SetValue(1, value, True)
			End Set
		End Property

		Public Overridable Property StrEmployeeId() As String
			Get
				Return CType(GetValue(2, True), String)
			End Get
			Set(value As String)
				SetValue(2, value, True)
			End Set
		End Property

		Public Overridable Property IntMonth() As Integer
			Get
				Return CType(GetValue(3, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(3, value, True)
			End Set
		End Property

		Public Overridable Property IntYear() As Integer
			Get
				Return CType(GetValue(4, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(4, value, True)
			End Set
		End Property

		Public Overridable Property StrEmployeeAdditionTypeId() As String
			Get
				Return CType(GetValue(5, True), String)
			End Get
			Set(value As String)
				SetValue(5, value, True)
			End Set
		End Property

		Public Overridable Property IntSort() As Integer
			Get
				Return CType(GetValue(6, True), Integer)
			End Get
			Set(value As Integer)
				SetValue(6, value, True)
			End Set
		End Property

		Public Overridable Property StrDetail() As String
			Get
				Return CType(GetValue(7, True), String)
			End Get
			Set(value As String)
				SetValue(7, value, True)
			End Set
		End Property

		Public Overridable Property StrCurrencyId() As String
			Get
				Return CType(GetValue(8, True), String)
			End Get
			Set(value As String)
				SetValue(8, value, True)
			End Set
		End Property

		''' <summary>
		''' Stored as Double, so rates and amounts carry binary floating-point rounding; for
		''' example, 0.1 + 0.2 gives 0.30000000000000004.
		''' </summary>
		Public Overridable Property DecExchangeRate() As Double
			Get
				Return CType(GetValue(9, True), Double)
			End Get
			Set(value As Double)
				SetValue(9, value, True)
			End Set
		End Property

		Public Overridable Property DecAmount() As Double
			Get
				Return CType(GetValue(10, True), Double)
			End Get
			Set(value As Double)
				SetValue(10, value, True)
			End Set
		End Property

		Public Overridable Property DecAmountRate() As Double
			Get
				Return CType(GetValue(11, True), Double)
			End Get
			Set(value As Double)
				SetValue(11, value, True)
			End Set
		End Property

		Public Overridable Property SintRecVer() As Short
			Get
				Return CType(GetValue(12, True), Short)
			End Get
			Set(value As Short)
				SetValue(12, value, True)
			End Set
		End Property

		Public Overridable Property DtmDateEntered() As DateTime
			Get
				Return CType(GetValue(13, True), DateTime)
			End Get
			Set(value As DateTime)
				SetValue(13, value, True)
			End Set
		End Property

		Public Overridable Property StrUserName() As String
			Get
				Return CType(GetValue(14, True), String)
			End Get
			Set(value As String)
				SetValue(14, value, True)
			End Set
		End Property

		Public Overridable Property StrTerminalName() As String
			Get
				Return CType(GetValue(15, True), String)
			End Get
			Set(value As String)
				SetValue(15, value, True)
			End Set
		End Property

		Public Overridable Property StrVer() As String
			Get
				Return CType(GetValue(16, True), String)
			End Get
			Set(value As String)
				SetValue(16, value, True)
			End Set
		End Property


		<Browsable(False)> _
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return GetSingleCurrency(false)
			End Get
			Set(value As CurrencyEntity)
				' The setter never writes _currency itself. It asks the related entity to set or
				' unset this one, and that entity calls back SetRelatedEntity or
				' UnsetRelatedEntity here, so both sides change together. During deserialization
				' the sync is set up directly, without that round trip.
				If(IsDeserializing) Then
					SetupSyncCurrency(value)
				else
					If(value Is Nothing) Then
						If(Not _currency Is Nothing) Then
							' "EmployeeAddition" is the name this entity has on the related side.
							' It must match the name passed in the desync calls.
							_currency.UnsetRelatedEntity(Me, "EmployeeAddition")
						End If
					Else
						' Assigning the instance already held does nothing.
						If(Not _currency Is value) Then
							value.SetRelatedEntity(Me, "EmployeeAddition")
						End If
					End If
				End If
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return _alwaysFetchCurrency
			End Get
			Set(Value As Boolean)
				_alwaysFetchCurrency = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return _alreadyFetchedCurrency
			End Get
			Set(Value As Boolean)
				' Switching the flag from True to False drops the cached reference directly,
				' without unsyncing, so the next read of Currency fetches again.
				If(_alreadyFetchedCurrency AndAlso Not value) Then
					' reset the fields which point to this entity.
				 	_currency = Nothing
				End If
				_alreadyFetchedCurrency = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return _currencyReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_currencyReturnsNewIfNotFound = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property Employee() As EmployeeEntity
			Get
				Return GetSingleEmployee(false)
			End Get
			Set(value As EmployeeEntity)
				' Same rules as the Currency setter: the change goes through the related entity so
				' both sides stay in sync.
				If(IsDeserializing) Then
					SetupSyncEmployee(value)
				else
					If(value Is Nothing) Then
						If(Not _employee Is Nothing) Then
							_employee.UnsetRelatedEntity(Me, "EmployeeAddition")
						End If
					Else
						If(Not _employee Is value) Then
							value.SetRelatedEntity(Me, "EmployeeAddition")
						End If
					End If
				End If
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return _alwaysFetchEmployee
			End Get
			Set(Value As Boolean)
				_alwaysFetchEmployee = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployee
			End Get
			Set(Value As Boolean)
				If(_alreadyFetchedEmployee AndAlso Not value) Then
					' reset the fields which point to this entity.
				 	_employee = Nothing
				End If
				_alreadyFetchedEmployee = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property EmployeeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_employeeReturnsNewIfNotFound = Value
			End Set
		End Property

		<Browsable(False)> _
		Public Overridable Property EmployeeAdditionType() As EmployeeAdditionTypeEntity
			Get
				Return GetSingleEmployeeAdditionType(false)
			End Get
			Set(value As EmployeeAdditionTypeEntity)
				' Same rules as the Currency setter: the change goes through the related entity so
				' both sides stay in sync.
				If(IsDeserializing) Then
					SetupSyncEmployeeAdditionType(value)
				else
					If(value Is Nothing) Then
						If(Not _employeeAdditionType Is Nothing) Then
							_employeeAdditionType.UnsetRelatedEntity(Me, "EmployeeAddition")
						End If
					Else
						If(Not _employeeAdditionType Is value) Then
							value.SetRelatedEntity(Me, "EmployeeAddition")
						End If
					End If
				End If
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeAdditionType() As Boolean
			Get
				Return _alwaysFetchEmployeeAdditionType
			End Get
			Set(Value As Boolean)
				_alwaysFetchEmployeeAdditionType = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeAdditionType() As Boolean
			Get
				Return _alreadyFetchedEmployeeAdditionType
			End Get
			Set(Value As Boolean)
				If(_alreadyFetchedEmployeeAdditionType AndAlso Not value) Then
					' reset the fields which point to this entity.
				 	_employeeAdditionType = Nothing
				End If
				_alreadyFetchedEmployeeAdditionType = Value
			End Set
		End Property
		<Browsable(False)> _
		Public Property EmployeeAdditionTypeReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeAdditionTypeReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				_employeeAdditionTypeReturnsNewIfNotFound = Value
			End Set
		End Property

		#End Region

		


		<system.xml.serialization.xmlignore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<system.xml.serialization.xmlignore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		<system.xml.serialization.xmlignore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.EmployeeAdditionEntity)
			End Get
		End Property

		''' <summary>Holds the names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' MemberNames only holds names, and the private constructor prevents instances. These
			''' strings must match the names accepted by SetRelatedEntityProperty and
			''' GetRelationsForField.
			''' </summary>
			Private Sub New()
			End Sub
			Public Shared ReadOnly Currency As String = "Currency"
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly EmployeeAdditionType As String = "EmployeeAdditionType"
		End Class

		#Region "Included Code"

		#End Region

	End Class
End Namespace
