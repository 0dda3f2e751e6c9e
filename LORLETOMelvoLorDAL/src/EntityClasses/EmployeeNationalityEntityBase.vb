Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeNationalityEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeeNationalityEntityBase
		Inherits CommonEntityBase


#Region " Class Member Declarations "
		Private WithEvents _employee As EmployeeCollection
		''' <summary>
		''' Each collection has a flag pair. Always-fetch forces a query on every property read;
		''' already-fetched suppresses repeat queries. Both start False in InitClassMembers.
		''' </summary>
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee As Boolean
		Private WithEvents _accountCollectionViaEmployee____ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee____, _alreadyFetchedAccountCollectionViaEmployee____ As Boolean
		Private WithEvents _accountCollectionViaEmployee__ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee__, _alreadyFetchedAccountCollectionViaEmployee__ As Boolean
		Private WithEvents _accountCollectionViaEmployee___ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee___, _alreadyFetchedAccountCollectionViaEmployee___ As Boolean
		Private WithEvents _accountCollectionViaEmployee_ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee_, _alreadyFetchedAccountCollectionViaEmployee_ As Boolean
		Private WithEvents _accountCollectionViaEmployee As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee, _alreadyFetchedAccountCollectionViaEmployee As Boolean
		Private WithEvents _employeeDepartmentCollectionViaEmployee As EmployeeDepartmentCollection
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee As Boolean
		Private WithEvents _employeeJobTitleCollectionViaEmployee As EmployeeJobTitleCollection
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee As Boolean

		' HASHTABLES FOR CUSTOM PROPERTIES AND FIELDS CUSTOM PROPERTIES
		Private Shared _customProperties As Dictionary(Of String,String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String,Dictionary(of String,string))
#End Region


#Region " Statics "
		''' <summary>
		''' The shared constructor runs once before the type is first used, so CustomProperties and
		''' FieldsCustomProperties are never Nothing when read.
		''' </summary>
		Shared Sub New()
			' custom property hashtable setup
			EmployeeNationalityEntityBase.SetupCustomPropertyHashtables()
		End Sub
#End Region


		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
			' No validator is set; the instance starts empty and unsaved.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strEmployeeNationalityId"></param>
		Public Sub New(strEmployeeNationalityId As System.String)
			' Loads the row at once. If no row has this key, the instance is left new instead of
			' throwing.
			Me.InitClassFetch(strEmployeeNationalityId, Nothing, Nothing)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strEmployeeNationalityId"></param>
		''' <param name="prefetchPathToUse"></param>
		Public Sub New(strEmployeeNationalityId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.InitClassFetch(strEmployeeNationalityId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>
		''' CTor
		''' </summary>
		''' <param name="strEmployeeNationalityId"></param>
		''' <param name="validator"></param>
		Public Sub New(strEmployeeNationalityId As System.String, validator As IValidator)
			Me.InitClassFetch(strEmployeeNationalityId, validator, Nothing)
		End Sub

		''' <summary> CTor for deserialization </summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">Streaming context</param>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' The base constructor runs first and restores the fields.
			MyBase.New(info, context)

			' Keys mirror GetObjectData. For an entity that was marked for deletion when
			' serialized, these values are Nothing, and the collection fields stay Nothing after
			' this constructor.
			Me._employee = DirectCast(info.GetValue("_employee", GetType(EmployeeCollection)), EmployeeCollection)
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")
			Me._accountCollectionViaEmployee____ = DirectCast(info.GetValue("_accountCollectionViaEmployee____", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee____ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee____")
			Me._alreadyFetchedAccountCollectionViaEmployee____ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee____")
			Me._accountCollectionViaEmployee__ = DirectCast(info.GetValue("_accountCollectionViaEmployee__", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee__ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee__")
			Me._alreadyFetchedAccountCollectionViaEmployee__ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee__")
			Me._accountCollectionViaEmployee___ = DirectCast(info.GetValue("_accountCollectionViaEmployee___", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee___ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee___")
			Me._alreadyFetchedAccountCollectionViaEmployee___ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee___")
			Me._accountCollectionViaEmployee_ = DirectCast(info.GetValue("_accountCollectionViaEmployee_", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee_ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee_")
			Me._alreadyFetchedAccountCollectionViaEmployee_ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee_")
			Me._accountCollectionViaEmployee = DirectCast(info.GetValue("_accountCollectionViaEmployee", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee")
			Me._alreadyFetchedAccountCollectionViaEmployee = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee")
			Me._employeeDepartmentCollectionViaEmployee = DirectCast(info.GetValue("_employeeDepartmentCollectionViaEmployee", GetType(EmployeeDepartmentCollection)), EmployeeDepartmentCollection)
			Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee")
			Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee")
			Me._employeeJobTitleCollectionViaEmployee = DirectCast(info.GetValue("_employeeJobTitleCollectionViaEmployee", GetType(EmployeeJobTitleCollection)), EmployeeJobTitleCollection)
			Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee")
			Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee")

			' Runs last, only after every collection and flag is back in place.
			MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
		End Sub

		''' <summary>
		''' Performs the desync setup when a FK field is changed. The related entity is retrieved and datafields are copied. 
		''' </summary>
		''' <param name="fieldIndex">Index of the field which value is changed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
			Dim fieldIndexValue As EmployeeNationalityFieldIndex = CType(fieldIndex, EmployeeNationalityFieldIndex)
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary> Will be called from within PostReadXmlFixups to allow 
		''' derived classes to setup collection member variable bits based
		''' on the values read in by ReadXml for member variables which are collections </summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a collection counts as fetched only if it holds items. An empty
			' one stays unfetched, so the first property read queries the database. Every
			' collection has to be non-Nothing here, or Count throws.
			_alreadyFetchedEmployee = (Me._employee.Count > 0)
			_alreadyFetchedAccountCollectionViaEmployee____ = (Me._accountCollectionViaEmployee____.Count > 0)
			_alreadyFetchedAccountCollectionViaEmployee__ = (Me._accountCollectionViaEmployee__.Count > 0)
			_alreadyFetchedAccountCollectionViaEmployee___ = (Me._accountCollectionViaEmployee___.Count > 0)
			_alreadyFetchedAccountCollectionViaEmployee_ = (Me._accountCollectionViaEmployee_.Count > 0)
			_alreadyFetchedAccountCollectionViaEmployee = (Me._accountCollectionViaEmployee.Count > 0)
			_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = (Me._employeeDepartmentCollectionViaEmployee.Count > 0)
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = (Me._employeeJobTitleCollectionViaEmployee.Count > 0)
		End Sub


		''' <summary> Gets for the fieldname specified the matching Relations object.</summary>
		''' <remarks>Not to be used in usercode</remarks>
		Public Overrides Function GetRelationsForFieldOfType(fieldName As String) As RelationCollection
			Return GetRelationsForField(fieldName)
		End Function

		''' <summary> Gets for the fieldname specified the matching Relations object.</summary>
		''' <remarks>Not to be used in usercode</remarks>
		Public Shared Function GetRelationsForField(fieldName As String) as RelationCollection
			' An unknown field name returns an empty RelationCollection, not an error.
			Dim toReturn As RelationCollection = new RelationCollection()
			Select Case fieldName
				Case "Employee"
					' The 1:n case holds a single relation with no aliases. PrefetchPathEmployee
					' takes element 0 of it, so this relation has to stay first.
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId)
				Case "AccountCollectionViaEmployee____"
					' Every via-employee path uses the same two aliases: this entity as
					' "EmployeeNationalityEntity__" and the intermediate employee as "Employee_".
					' The GetMulti filters and the prefetch elements depend on these exact
					' strings.
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' The target is left unaliased (String.Empty) so the fields of the fetched
					' collection resolve without an alias. Only this second hop differs between
					' the five account paths; it picks which employee column joins to Account,
					' here StrSocialSecurityAccountId.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", String.Empty, JoinHint.None)
				Case "AccountCollectionViaEmployee__"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Same two-hop join as the other account paths, but through the employee's
					' StrLoanAccountId.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", String.Empty, JoinHint.None)
				Case "AccountCollectionViaEmployee___"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Same two-hop join, through the employee's StrSalaryAccountId.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", String.Empty, JoinHint.None)
				Case "AccountCollectionViaEmployee_"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Same two-hop join, through the employee's StrLeaveAllowanceAccountId.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)
				Case "AccountCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Same two-hop join, through the employee's StrIndemnityAllowanceAccountId.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeDepartmentCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Second hop to EmployeeDepartment through the employee's
					' StrEmployeeDepartmentId; the target stays unaliased.
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)
				Case "EmployeeJobTitleCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeNationalityId, "EmployeeNationalityEntity__", "Employee_", JoinHint.None)
					' Second hop to EmployeeJobTitle through the employee's StrEmployeeJobTitleId;
					' the target stays unaliased.
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
			End Select
			Return toReturn
		End Function

		''' <summary> ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">serialization info</param>
		''' <param name="context">Streaming context</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
			' When the entity is marked for deletion, each collection is written as Nothing so no
			' related graph travels with it. The two fetch flags are written in either case.
			Dim collectionToAdd As IEntityCollection = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._employee
			End If
			' Every key written here must match a key read in the deserialization constructor, one
			' for one. A key missing on read makes GetValue or GetBoolean throw a
			' SerializationException.
			info.AddValue("_employee", collectionToAdd)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._accountCollectionViaEmployee____
			End If
			info.AddValue("_accountCollectionViaEmployee____", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee____", _alwaysFetchAccountCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee____", _alreadyFetchedAccountCollectionViaEmployee____)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._accountCollectionViaEmployee__
			End If
			info.AddValue("_accountCollectionViaEmployee__", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee__", _alwaysFetchAccountCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee__", _alreadyFetchedAccountCollectionViaEmployee__)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._accountCollectionViaEmployee___
			End If
			info.AddValue("_accountCollectionViaEmployee___", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee___", _alwaysFetchAccountCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee___", _alreadyFetchedAccountCollectionViaEmployee___)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._accountCollectionViaEmployee_
			End If
			info.AddValue("_accountCollectionViaEmployee_", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee_", _alwaysFetchAccountCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee_", _alreadyFetchedAccountCollectionViaEmployee_)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._accountCollectionViaEmployee
			End If
			info.AddValue("_accountCollectionViaEmployee", collectionToAdd)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee", _alwaysFetchAccountCollectionViaEmployee)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee", _alreadyFetchedAccountCollectionViaEmployee)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._employeeDepartmentCollectionViaEmployee
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee", collectionToAdd)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee", _alwaysFetchEmployeeDepartmentCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee", _alreadyFetchedEmployeeDepartmentCollectionViaEmployee)
			collectionToAdd = Nothing
			If Not Me.MarkedForDeletion Then
				collectionToAdd = Me._employeeJobTitleCollectionViaEmployee
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee", collectionToAdd)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee", _alwaysFetchEmployeeJobTitleCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee", _alreadyFetchedEmployeeJobTitleCollectionViaEmployee)
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		''' <remarks>Used by prefetch path logic.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(propertyName As String, entity As IEntity)
			Select Case propertyName
				Case "Employee"
					' The flag is set before the Nothing check, so a prefetch that found no
					' related rows still marks the collection fetched. The property then will not
					' lazy load it later.
					_alreadyFetchedEmployee = True
					If Not entity Is Nothing Then
						Me.Employee.Add(CType(entity, EmployeeEntity))
					End If
				Case "AccountCollectionViaEmployee____"
					_alreadyFetchedAccountCollectionViaEmployee____ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee____.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee__"
					_alreadyFetchedAccountCollectionViaEmployee__ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee__.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee___"
					_alreadyFetchedAccountCollectionViaEmployee___ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee___.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee_"
					_alreadyFetchedAccountCollectionViaEmployee_ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee_.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee"
					_alreadyFetchedAccountCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee.Add(CType(entity, AccountEntity))
					End If
				Case "EmployeeDepartmentCollectionViaEmployee"
					_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeDepartmentCollectionViaEmployee.Add(CType(entity, EmployeeDepartmentEntity))
					End If
				Case "EmployeeJobTitleCollectionViaEmployee"
					_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeJobTitleCollectionViaEmployee.Add(CType(entity, EmployeeJobTitleEntity))
					End If
			End Select
		End Sub

		''' <summary> Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			Select Case fieldName
				Case "Employee"
					' Only the 1:n employee collection has a case here. The m:n collections are
					' never added to through this method.
					Me._employee.Add(CType(relatedEntity, EmployeeEntity))
			End Select
		End Sub

		''' <summary> Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Employee"
					' The call passes signalRelatedEntityManyToOne through unchanged; only the
					' employee collection takes part in removal.
					MyBase.PerformRelatedEntityRemoval(Me._employee, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets a collection of related entities referenced by this entity which depend on this entity.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This type holds no single related entity reference, only collections, so both
			' dependency lists are always empty.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a collection of related entities referenced by this entity which this entity depends on.</summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary> Gets a List of all entity collections stored as member variables in this entity.</summary>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the employee collection is listed; the seven m:n collections are left out of
			' this list.
			toReturn.Add(Me._employee)
			Return toReturn
		End Function

#Region " Custom Property Hashtable Setup "
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both dictionaries are shared by every instance. Entries are added only here, in the
			' shared constructor.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String) = Nothing

			' Hashtables for fields
			fieldHashtable = New Dictionary(Of String, String)()
			' Each field gets its own empty dictionary, keyed by field name. A field added to the
			' entity needs an entry here, or indexing FieldsCustomProperties by its name throws
			' KeyNotFoundException.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeNationalityId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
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


		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key.
		''' </summary>
		''' <param name="strEmployeeNationalityId">PK value for EmployeeNationality which data should be fetched into this EmployeeNationality object</param>
		''' <returns>True if successful, false otherwise</returns>
		Public Function FetchUsingPK(strEmployeeNationalityId As System.String) As Boolean
			Return FetchUsingPK(strEmployeeNationalityId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key and the specified prefetch path
		''' </summary>
		''' <param name="strEmployeeNationalityId">PK value for EmployeeNationality which data should be fetched into this EmployeeNationality object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if successful, false otherwise</returns>
		Public Function FetchUsingPK(strEmployeeNationalityId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeNationalityId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key and the specified prefetch path
		''' </summary>
		''' <param name="strEmployeeNationalityId">PK value for EmployeeNationality which data should be fetched into this EmployeeNationality object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use. Can be nothing.</param>
		''' <returns>True if successful, false otherwise</returns>
		Public Function FetchUsingPK(strEmployeeNationalityId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As Context) As Boolean
			Return Fetch(strEmployeeNationalityId, prefetchPathToUse, contextToUse, Nothing)		
		End Function

		''' <summary>
		''' Fetches the contents of this entity from the persistent storage using the primary key and the specified prefetch path
		''' </summary>
		''' <param name="strEmployeeNationalityId">PK value for EmployeeNationality which data should be fetched into this EmployeeNationality object</param>
		''' <param name="contextToUse">The context instance to use. Can be nothing.</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="excludedIncludedFields">The IncludeFieldsList to use as exclude/include filter. Can be nothing</param>
		''' <returns>True if successful, false otherwise</returns>
		Public Function FetchUsingPK(strEmployeeNationalityId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strEmployeeNationalityId, prefetchPathToUse, contextToUse, excludedIncludedFields)		
		End Function

		''' <summary>
		''' Refetches the entity from the persistent storage using its primary key value.
		''' </summary>
		''' <returns>true if succeeded</returns>
		Public Overrides Function Refetch() As Boolean
			' Refetch uses whatever key StrEmployeeNationalityId holds now. If the key was changed
			' in memory, a different row is loaded.
			Return Fetch(Me.StrEmployeeNationalityId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>
		''' Tests whether the original value of the field with the specified index is null.
		''' </summary>
		''' <param name="fieldIndex">The field's index</param>
		''' <returns>true if the field's original value is null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(fieldIndex As EmployeeNationalityFieldIndex) As Boolean
			' Reads IsNull on the field object, while TestCurrentFieldValueForNull checks the
			' current value. The two can differ after an unsaved change.
			Return Me.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>
		''' Tests whether the field's current value is null.
		''' </summary>
		''' <param name="fieldIndex">The field's index</param>
		''' <returns>true if the field's value is null (DBNull.Value), false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(fieldIndex As EmployeeNationalityFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

#Region " IEntity Methods "
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			Return (New EmployeeNationalityRelations()).GetAllRelations()
		End Function
#End Region

		Public Function GetMultiEmployee(forceFetch As Boolean) As EmployeeCollection
			' Passes the collection's current factory and no filter, so all employees with this
			' nationality are fetched.
			Return GetMultiEmployee(forceFetch, Me._employee.EntityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployee(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeCollection
			Return GetMultiEmployee(forceFetch, entityFactoryToUse, Nothing)
		End Function

		Public Function GetMultiEmployee(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeeCollection
			' Keeps the collection's current factory and applies only the extra filter.
			Return GetMultiEmployee(forceFetch, Me._employee.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiEmployee(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeeCollection
			' The query is skipped while serializing, while deserializing and in design mode. In
			' those states the collection is returned as it stands, possibly empty, and the
			' fetched flag is left unchanged. Otherwise a fetched collection is returned from
			' memory until forceFetch, AlwaysFetchEmployee or a reset of AlreadyFetchedEmployee
			' asks for a new query.
			If (Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction so the read runs inside that
				' transaction. The check stops it from being added twice.
				If Me.ParticipatesInTransaction AndAlso Not Me._employee.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employee)
				End If
				' When not forced, the collection is not cleared before the query, so fetched rows
				' join whatever it already holds. A forced fetch clears it first and replaces the
				' contents.
				Me._employee.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					' A factory passed in stays on the collection, so later calls without one keep
					' using it.
					Me._employee.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is the only related entity passed, so employees are selected by this
				' nationality alone. Filter narrows the result further when it is not Nothing.
				Me._employee.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				' Reset straight after the fetch so any other GetMulti on this collection clears
				' as usual.
				Me._employee.SuppressClearInGetMulti = False
				' Set even when no employee rows come back, so an empty result is kept and not
				' queried again on every read.
				_alreadyFetchedEmployee = True
			End If
			Return Me._employee
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'Employee'. These settings will be taken into account
		''' when the property Employee is requested or GetMultiEmployee is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersEmployee(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' The settings take effect on the next fetch; items already loaded are neither
			' reordered nor trimmed.
			Me._employee.SortClauses = sortClauses
			Me._employee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountCollectionViaEmployee____(forceFetch As Boolean) As AccountCollection
			' Reuses the factory the collection already holds, which may be one set by an earlier
			' call.
			Return GetMultiAccountCollectionViaEmployee____(forceFetch, Me._accountCollectionViaEmployee____.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all Accounts related to the current instance through the employees' StrSocialSecurityAccountId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiAccountCollectionViaEmployee____(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountCollection
			' Same cache rules as GetMultiEmployee, but the rows come from a two-hop join built by
			' GetRelationsForField, filtered on this entity's key.
			If (Not _alreadyFetchedAccountCollectionViaEmployee____ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee____) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaEmployee____.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaEmployee____)
				End If
				' The filter is rebuilt from the current StrEmployeeNationalityId on every fetch.
				' A forced fetch after the key was changed in memory therefore queries the new
				' key.
				Dim filter As IPredicateExpression = new PredicateExpression()
				' The alias "EmployeeNationalityEntity__" must equal the start alias of the first
				' relation in GetRelationsForField. Otherwise the predicate names a table alias
				' the join does not contain.
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._accountCollectionViaEmployee____.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._accountCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
				End If
				' The relation name passed here must match a Case in GetRelationsForField; an
				' unknown name yields no joins, and the aliased filter above then has nothing to
				' refer to.
				Me._accountCollectionViaEmployee____.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee____"))
				Me._accountCollectionViaEmployee____.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee____ = True
			End If
			Return Me._accountCollectionViaEmployee____
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountCollectionViaEmployee____'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee____ is requested or GetMultiAccountCollectionViaEmployee____ is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee____(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._accountCollectionViaEmployee____.SortClauses = sortClauses
			Me._accountCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountCollectionViaEmployee__(forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee__(forceFetch, Me._accountCollectionViaEmployee__.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all Accounts related to the current instance through the employees' StrLoanAccountId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiAccountCollectionViaEmployee__(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountCollection
			' Same pattern as the other account paths, with the loan-account join.
			If (Not _alreadyFetchedAccountCollectionViaEmployee__ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee__) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaEmployee__.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaEmployee__)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._accountCollectionViaEmployee__.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._accountCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._accountCollectionViaEmployee__.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee__"))
				Me._accountCollectionViaEmployee__.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee__ = True
			End If
			Return Me._accountCollectionViaEmployee__
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountCollectionViaEmployee__'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee__ is requested or GetMultiAccountCollectionViaEmployee__ is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee__(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._accountCollectionViaEmployee__.SortClauses = sortClauses
			Me._accountCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountCollectionViaEmployee___(forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee___(forceFetch, Me._accountCollectionViaEmployee___.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all Accounts related to the current instance through the employees' StrSalaryAccountId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiAccountCollectionViaEmployee___(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountCollection
			' Same pattern, with the salary-account join.
			If (Not _alreadyFetchedAccountCollectionViaEmployee___ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee___) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaEmployee___.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaEmployee___)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._accountCollectionViaEmployee___.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._accountCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._accountCollectionViaEmployee___.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee___"))
				Me._accountCollectionViaEmployee___.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee___ = True
			End If
			Return Me._accountCollectionViaEmployee___
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountCollectionViaEmployee___'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee___ is requested or GetMultiAccountCollectionViaEmployee___ is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee___(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._accountCollectionViaEmployee___.SortClauses = sortClauses
			Me._accountCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountCollectionViaEmployee_(forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee_(forceFetch, Me._accountCollectionViaEmployee_.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all Accounts related to the current instance through the employees' StrLeaveAllowanceAccountId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiAccountCollectionViaEmployee_(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountCollection
			' Same pattern, with the leave-allowance-account join.
			If (Not _alreadyFetchedAccountCollectionViaEmployee_ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee_) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaEmployee_.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaEmployee_)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._accountCollectionViaEmployee_.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._accountCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._accountCollectionViaEmployee_.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee_"))
				Me._accountCollectionViaEmployee_.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee_ = True
			End If
			Return Me._accountCollectionViaEmployee_
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountCollectionViaEmployee_'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee_ is requested or GetMultiAccountCollectionViaEmployee_ is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee_(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._accountCollectionViaEmployee_.SortClauses = sortClauses
			Me._accountCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiAccountCollectionViaEmployee(forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee(forceFetch, Me._accountCollectionViaEmployee.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all Accounts related to the current instance through the employees' StrIndemnityAllowanceAccountId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiAccountCollectionViaEmployee(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As AccountCollection
			' Same pattern, with the indemnity-allowance-account join.
			If (Not _alreadyFetchedAccountCollectionViaEmployee Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._accountCollectionViaEmployee.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._accountCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._accountCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._accountCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._accountCollectionViaEmployee.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee"))
				Me._accountCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee = True
			End If
			Return Me._accountCollectionViaEmployee
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'AccountCollectionViaEmployee'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee is requested or GetMultiAccountCollectionViaEmployee is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._accountCollectionViaEmployee.SortClauses = sortClauses
			Me._accountCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee(forceFetch As Boolean) As EmployeeDepartmentCollection
			Return GetMultiEmployeeDepartmentCollectionViaEmployee(forceFetch, Me._employeeDepartmentCollectionViaEmployee.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all EmployeeDepartments related to the current instance through the employees' StrEmployeeDepartmentId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeDepartmentCollection
			' Same pattern, joining through the employee to EmployeeDepartment.
			If (Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeDepartmentCollectionViaEmployee.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeDepartmentCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeDepartmentCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeDepartmentCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"))
				Me._employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
			End If
			Return Me._employeeDepartmentCollectionViaEmployee
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee is requested or GetMultiEmployeeDepartmentCollectionViaEmployee is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._employeeDepartmentCollectionViaEmployee.SortClauses = sortClauses
			Me._employeeDepartmentCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee(forceFetch As Boolean) As EmployeeJobTitleCollection
			Return GetMultiEmployeeJobTitleCollectionViaEmployee(forceFetch, Me._employeeJobTitleCollectionViaEmployee.EntityFactoryToUse)
		End Function
		''' <summary>Retrieves all EmployeeJobTitles related to the current instance through the employees' StrEmployeeJobTitleId, which have StrEmployeeNationalityId equal to the value of the StrEmployeeNationalityId property of this instance</summary>
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeJobTitleCollection
			' Same pattern, joining through the employee to EmployeeJobTitle.
			If (Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not Me._employeeJobTitleCollectionViaEmployee.ParticipatesInTransaction Then
					Me.Transaction.Add(Me._employeeJobTitleCollectionViaEmployee)
				End If
				Dim filter As IPredicateExpression = new PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeNationalityFields.StrEmployeeNationalityId, ComparisonOperator.Equal, Me.StrEmployeeNationalityId, "EmployeeNationalityEntity__"))
				Me._employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					Me._employeeJobTitleCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If
				Me._employeeJobTitleCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"))
				Me._employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
			End If
			Return Me._employeeJobTitleCollectionViaEmployee
		End Function

		''' <summary>
		''' Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee is requested or GetMultiEmployeeJobTitleCollectionViaEmployee is called.
		''' </summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query</param>
		''' <param name="sortClauses">The order by specifications for the query, pass Nothing to remove any previously specified order by information</param>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			Me._employeeJobTitleCollectionViaEmployee.SortClauses = sortClauses
			Me._employeeJobTitleCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		Protected Overrides Sub AddInternalsToContext()
			' Every collection, including the m:n ones left out of GetMemberEntityCollections,
			' takes this entity's current context. Entities loaded later through them end up in
			' that same context.
			Me._employee.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee____.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee__.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee___.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee_.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee.ActiveContext = Me.ActiveContext
		End Sub

		Protected Overrides Function InsertEntity() As Boolean
			' The cast needs CreateDAOInstance, which can be overridden, to return an
			' EmployeeNationalityDAO or a subtype. Any other DAO type throws InvalidCastException
			' here.
			Dim dao as EmployeeNationalityDAO = CType(Me.CreateDAOInstance(), EmployeeNationalityDAO)
			return dao.AddNew(Me.Fields, Me.Transaction)
		End Function
		
		Protected Overrides function UpdateEntity() As Boolean
			' Same cast rule as InsertEntity. The update writes the changed fields of this entity
			' inside its transaction.
			Dim dao as EmployeeNationalityDAO = CType(Me.CreateDAOInstance(), EmployeeNationalityDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		Protected Overrides function UpdateEntity(updateRestriction As IPredicate) As Boolean
			' Same cast rule. updateRestriction is handed to the DAO along with the fields, so the
			' row is updated only where that predicate also holds.
			Dim dao as EmployeeNationalityDAO = CType(Me.CreateDAOInstance(), EmployeeNationalityDAO)
			return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary>
		''' The instance starts as new with empty fields and the given validator.
		''' </summary>
		Protected Overridable Sub InitClassEmpty(validatorToUse As IValidator)
			Me.OnInitializing()
			Me.Fields = CreateFields()
			Me.IsNew=True
			Me.Validator = validatorToUse
			Me.InitClassMembers()
			Me.OnInitialized()
		End Sub

		''' <summary> 	
		''' Creates the concrete EntityFields object to use for this type. Is the root of the fields factory calls. 	
		''' </summary> 	
		''' <returns>
		''' The entityfields object for this entity.
		''' </returns>
		Protected Overridable Function CreateFields() As IEntityFields
			return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeNationalityEntity)
		End Function

		''' <summary>
		''' Creates a transaction object and initializes it.
		''' </summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns>Transaction object</returns>
		Protected Overrides Function CreateTransaction(levelOfIsolation As System.Data.IsolationLevel, name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function

		''' <summary>
		''' Creates the type default value provider to use. 
		''' </summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			return New TypeDefaultValue()
		End Function

		''' <summary> Returns the member collections of this entity, keyed on their property name.</summary>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Keys equal the MemberNames strings. Unlike GetMemberEntityCollections, all eight
			' collections appear here.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Employee", Me._employee)
			toReturn.Add("AccountCollectionViaEmployee____", Me._accountCollectionViaEmployee____)
			toReturn.Add("AccountCollectionViaEmployee__", Me._accountCollectionViaEmployee__)
			toReturn.Add("AccountCollectionViaEmployee___", Me._accountCollectionViaEmployee___)
			toReturn.Add("AccountCollectionViaEmployee_", Me._accountCollectionViaEmployee_)
			toReturn.Add("AccountCollectionViaEmployee", Me._accountCollectionViaEmployee)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee", Me._employeeDepartmentCollectionViaEmployee)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee", Me._employeeJobTitleCollectionViaEmployee)
			return toReturn
		End Function

		''' <summary> Initializes the class for loading the entity.</summary>
		''' <param name="strEmployeeNationalityId"></param>
		''' <param name="validator"></param>
		''' <param name="prefetchPathToUse"></param>
		Protected Overridable Sub InitClassFetch(strEmployeeNationalityId As System.String, validator As IValidator, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			Me.InitClassMembers()
			' Fields must exist before Fetch writes the key into Fields(2). Here the member
			' collections are created first, the reverse of the order in InitClassEmpty.
			Me.Fields = CreateFields()
			Dim fetchSucceeded As Boolean = Me.Fetch(strEmployeeNationalityId, prefetchPathToUse, Nothing, Nothing)
			' A failed fetch leaves the instance flagged as new. A missing key never makes the
			' constructor throw, and a later save of this instance is treated as an insert.
			Me.IsNew=not(fetchSucceeded)
			Me.OnInitialized()
		End Sub

		''' <summary>Initializes the members of the entity and sets the defaults.</summary>
		Private Sub InitClassMembers()
			Me._employee = New EmployeeCollection(New EmployeeEntityFactory())
			' Only the employee collection is tied back to this entity; the m:n collections get no
			' containing-entity info.
			Me._employee.SetContainingEntityInfo(Me, "EmployeeNationality")
			Me._alwaysFetchEmployee = False
			Me._alreadyFetchedEmployee = False
			Me._accountCollectionViaEmployee____ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee____ = False
			Me._alreadyFetchedAccountCollectionViaEmployee____ = False
			Me._accountCollectionViaEmployee__ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee__ = False
			Me._alreadyFetchedAccountCollectionViaEmployee__ = False
			Me._accountCollectionViaEmployee___ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee___ = False
			Me._alreadyFetchedAccountCollectionViaEmployee___ = False
			Me._accountCollectionViaEmployee_ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee_ = False
			Me._alreadyFetchedAccountCollectionViaEmployee_ = False
			Me._accountCollectionViaEmployee = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee = False
			Me._alreadyFetchedAccountCollectionViaEmployee = False
			Me._employeeDepartmentCollectionViaEmployee = New EmployeeDepartmentCollection(New EmployeeDepartmentEntityFactory())
			Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = False
			Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = False
			Me._employeeJobTitleCollectionViaEmployee = New EmployeeJobTitleCollection(New EmployeeJobTitleEntityFactory())
			Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee = False
			Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = False
			PerformDependencyInjection()

			' Runs last, so an override sees every collection created and every flag reset.
			OnInitClassMembersComplete()
		End Sub
		

		''' <summary> Private Function which fetches the entity. If the prefetchPathToUse is Nothing, the excludedIncludedFields is used to determine exclude/include filter. If
		''' both are specified, the prefetchPathToUse overrules the excludeIncludeFieldsList.</summary>
		''' <param name="prefetchPathToUse">Optional prefetch path to use, overruling the excludesincludes specified in excludedIncludedFields.</param>
		''' <param name="excludedIncludedFields">Optional list of field information to specify fields to exclude (blacklist) or include (whitelist) during fetch.</param>
		Private Function Fetch(strEmployeeNationalityId As System.String, prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				Me.OnFetch()

				Dim dao as IDao = Me.CreateDAOInstance()
				' The key is written straight into field index 2 instead of going through the
				' StrEmployeeNationalityId setter. FetchExisting gets no other key argument, so
				' this index has to keep pointing at StrEmployeeNationalityId if the field order
				' of the entity changes.
				Me.Fields(2).ForcedCurrentValueWrite(strEmployeeNationalityId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state. When no row has the key,
				' this returns False without throwing, so callers have to check the result.
				toReturn = (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete sits in Finally, so it always pairs with OnFetch, even when the
				' DAO call throws. The exception still reaches the caller.
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		'<summary>
		'    Creates a new DAO instance so code which is in the base class can still use the proper DAO object. If the Entity overrides
		'CreateDAOInstance and returns a different DAO instance than the default one, override this method and return a new instance
		'of that DAO. Has to be overriden in the derived classes if CreateDAOInstance() is overriden there. 
		'</summary>
		'<returns>A new instance of the DAO object which is associated to this Entity</returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			Return DAOFactory.CreateEmployeeNationalityDAO()
		End Function 

		'<summary>
		'    Creates a new EntityFactory instance which is to be used by the EntityCollection to create Entity instances. If the Entity overrides
		'CreateEntityFactory() then override this method and return a new instance of the factory that's also returned by CreateEntityFactory().
		'Has to be overriden in the derived classes if CreateEntityFactory() is overriden there.
		'</summary>
		'<returns>A new instance of a factory which is able to create Entity instances of the type of this Entity</returns>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeeNationalityEntityFactory()
		End Function 

		''' <summary>
		''' This property returns a new instance of the RelationCollection object with all the relations the EntityType has to other entity types, directly or indirectly.
		''' </summary>
		Public Shared ReadOnly Property Relations() As EmployeeNationalityRelations
			Get
				' Returns a new instance on every access.
				Return new EmployeeNationalityRelations()
			End Get
		End Property

		''' <summary> Hashtable which contains all userdefined properties for this entity. Not to be used in usercode.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary> Returns the prefetch path element which will load the related Employee entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				' Element 0 of the "Employee" relations is used directly. The leading entity type,
				' EmployeeNationalityEntity, equals LLBLGenProEntityTypeValue of this entity.
				Return New PrefetchPathElement(New EmployeeCollection(), _
						 CType(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)

			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related Account entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee____() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				' The employee side is aliased "Employee_" to line up with the intermediate alias
				' in GetRelationsForField. That method supplies the rest of the m:n join to the
				' element.
				relation.SetAliases(String.Empty, "Employee_")
				' EmployeeNationalityEntity equals LLBLGenProEntityTypeValue of this entity. The
				' relations from GetRelationsForField complete the join from employee to account.
				toReturn = new PrefetchPathElement(New AccountCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee____"), "AccountCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related Account entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee__() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New AccountCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee__"), "AccountCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related Account entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee___() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New AccountCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee___"), "AccountCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related Account entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee_() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New AccountCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee_"), "AccountCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related Account entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New AccountCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee"), "AccountCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related EmployeeDepartment entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New EmployeeDepartmentCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.EmployeeDepartmentEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"), "EmployeeDepartmentCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property
		''' <summary> Returns the prefetch path element which will load the related EmployeeJobTitle entities when executing a prefetch path.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee() As IPrefetchPathElement
			Get
				Dim toReturn as IPrefetchPathElement
				Dim relation as IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeNationalityId
				relation.SetAliases(String.Empty, "Employee_")
				toReturn = new PrefetchPathElement(New EmployeeJobTitleCollection(),relation, CInt(EntityType.EmployeeNationalityEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"), "EmployeeJobTitleCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
				Return toReturn
			end Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				Return "EmployeeNationalityEntity"
			End Get
		End Property
		''' <summary> Hashtable which contains all userdefined properties for this entity. Not to be used in usercode.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property

		''' <summary> Hashtable which contains all userdefined properties per field (the outerdictionary is keyed on fieldname). Not to be used in usercode.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String,Dictionary(Of String,string))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary> Hashtable which contains all userdefined properties per field (the outerdictionary is keyed on fieldname). Not to be used in usercode.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property
		''' <summary> Returns the value of the CntId field.</summary>
		Public Overridable ReadOnly Property CntId() as Integer
			Get
				' No setter is declared here, so code using this class can only read CntId.
				Return CType(GetValue(EmployeeNationalityFieldIndex.CntId, True), Integer)
			End Get
		End Property

		''' <summary> Returns the value of the IntSort field.</summary>
		Public Overridable Property IntSort() as Integer
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.IntSort, True), Integer)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrEmployeeNationalityId field.</summary>
		Public Overridable Property StrEmployeeNationalityId() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrEmployeeNationalityId, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrEmployeeNationalityId, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrDescriptionEn field.</summary>
		Public Overridable Property StrDescriptionEn() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrDescriptionEn, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrDescriptionAr field.</summary>
		Public Overridable Property StrDescriptionAr() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrDescriptionAr, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the SintRecVer field.</summary>
		Public Overridable Property SintRecVer() as Short
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.SintRecVer, True), Short)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the DtmDateEntered field.</summary>
		Public Overridable Property DtmDateEntered() as DateTime
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.DtmDateEntered, True), DateTime)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrUserName field.</summary>
		Public Overridable Property StrUserName() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrUserName, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrTerminalName field.</summary>
		Public Overridable Property StrTerminalName() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrTerminalName, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary> Returns the value of the StrVer field.</summary>
		Public Overridable Property StrVer() as String
			Get
				Return CType(GetValue(EmployeeNationalityFieldIndex.StrVer, True), String)
			End Get
			Set
				SetValue(EmployeeNationalityFieldIndex.StrVer, value, True)
			End Set
		End Property

		''' <summary> Retrieves all related entities of type 'EmployeeEntity' using a relation of type '1:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property Employee() As EmployeeCollection 
			Get
				' Reading this property can hit the database: on the first read, and on every read
				' while AlwaysFetchEmployee is True.
				Return Me.GetMultiEmployee(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for Employee. When set to true, Employee is always
		''' retrieved from the database instead of returning the Employee collection which might not be populated yet.
		''' When set to false (default), the property Employee will return the Employee collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				Return Me._alwaysFetchEmployee
			End Get
			Set(value As Boolean)
				Me._alwaysFetchEmployee = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether Employee already has been fetched. Setting this property to false when Employee
		''' has been fetched will set Employee to an empty collection.
		''' When the property Employee is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				Return Me._alreadyFetchedEmployee
			End Get
			Set(value As Boolean)
				' Clearing happens only on a change from True to False. Setting True never
				' fetches. Setting False on a collection that was never fetched leaves its items
				' in place.
				If Me._alreadyFetchedEmployee AndAlso Not value AndAlso Me._employee IsNot Nothing Then
					Me._employee.Clear()
				End If
				Me._alreadyFetchedEmployee = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee____() As AccountCollection 
			Get
				' Lazy loads through GetMultiAccountCollectionViaEmployee____ with forceFetch
				' False, so existing items are kept and merged.
				Return Me.GetMultiAccountCollectionViaEmployee____(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for AccountCollectionViaEmployee____. When set to true, AccountCollectionViaEmployee____ is always
		''' retrieved from the database instead of returning the AccountCollectionViaEmployee____ collection which might not be populated yet.
		''' When set to false (default), the property AccountCollectionViaEmployee____ will return the AccountCollectionViaEmployee____ collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee____() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaEmployee____
			End Get
			Set(value As Boolean)
				Me._alwaysFetchAccountCollectionViaEmployee____ = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether AccountCollectionViaEmployee____ already has been fetched. Setting this property to false when AccountCollectionViaEmployee____
		''' has been fetched will set AccountCollectionViaEmployee____ to an empty collection.
		''' When the property AccountCollectionViaEmployee____ is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee____() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaEmployee____
			End Get
			Set(value As Boolean)
				' Clears only on a change from True to False; a later property read then queries
				' again.
				If Me._alreadyFetchedAccountCollectionViaEmployee____ AndAlso Not value AndAlso Me._accountCollectionViaEmployee____ IsNot Nothing Then
					Me._accountCollectionViaEmployee____.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaEmployee____ = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee__() As AccountCollection 
			Get
				Return Me.GetMultiAccountCollectionViaEmployee__(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for AccountCollectionViaEmployee__. When set to true, AccountCollectionViaEmployee__ is always
		''' retrieved from the database instead of returning the AccountCollectionViaEmployee__ collection which might not be populated yet.
		''' When set to false (default), the property AccountCollectionViaEmployee__ will return the AccountCollectionViaEmployee__ collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee__() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaEmployee__
			End Get
			Set(value As Boolean)
				Me._alwaysFetchAccountCollectionViaEmployee__ = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether AccountCollectionViaEmployee__ already has been fetched. Setting this property to false when AccountCollectionViaEmployee__
		''' has been fetched will set AccountCollectionViaEmployee__ to an empty collection.
		''' When the property AccountCollectionViaEmployee__ is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee__() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaEmployee__
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedAccountCollectionViaEmployee__ AndAlso Not value AndAlso Me._accountCollectionViaEmployee__ IsNot Nothing Then
					Me._accountCollectionViaEmployee__.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaEmployee__ = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee___() As AccountCollection 
			Get
				Return Me.GetMultiAccountCollectionViaEmployee___(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for AccountCollectionViaEmployee___. When set to true, AccountCollectionViaEmployee___ is always
		''' retrieved from the database instead of returning the AccountCollectionViaEmployee___ collection which might not be populated yet.
		''' When set to false (default), the property AccountCollectionViaEmployee___ will return the AccountCollectionViaEmployee___ collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee___() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaEmployee___
			End Get
			Set(value As Boolean)
				Me._alwaysFetchAccountCollectionViaEmployee___ = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether AccountCollectionViaEmployee___ already has been fetched. Setting this property to false when AccountCollectionViaEmployee___
		''' has been fetched will set AccountCollectionViaEmployee___ to an empty collection.
		''' When the property AccountCollectionViaEmployee___ is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee___() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaEmployee___
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedAccountCollectionViaEmployee___ AndAlso Not value AndAlso Me._accountCollectionViaEmployee___ IsNot Nothing Then
					Me._accountCollectionViaEmployee___.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaEmployee___ = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee_() As AccountCollection 
			Get
				Return Me.GetMultiAccountCollectionViaEmployee_(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for AccountCollectionViaEmployee_. When set to true, AccountCollectionViaEmployee_ is always
		''' retrieved from the database instead of returning the AccountCollectionViaEmployee_ collection which might not be populated yet.
		''' When set to false (default), the property AccountCollectionViaEmployee_ will return the AccountCollectionViaEmployee_ collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee_() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaEmployee_
			End Get
			Set(value As Boolean)
				Me._alwaysFetchAccountCollectionViaEmployee_ = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether AccountCollectionViaEmployee_ already has been fetched. Setting this property to false when AccountCollectionViaEmployee_
		''' has been fetched will set AccountCollectionViaEmployee_ to an empty collection.
		''' When the property AccountCollectionViaEmployee_ is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee_() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaEmployee_
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedAccountCollectionViaEmployee_ AndAlso Not value AndAlso Me._accountCollectionViaEmployee_ IsNot Nothing Then
					Me._accountCollectionViaEmployee_.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaEmployee_ = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee() As AccountCollection 
			Get
				Return Me.GetMultiAccountCollectionViaEmployee(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for AccountCollectionViaEmployee. When set to true, AccountCollectionViaEmployee is always
		''' retrieved from the database instead of returning the AccountCollectionViaEmployee collection which might not be populated yet.
		''' When set to false (default), the property AccountCollectionViaEmployee will return the AccountCollectionViaEmployee collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee() As Boolean
			Get
				Return Me._alwaysFetchAccountCollectionViaEmployee
			End Get
			Set(value As Boolean)
				Me._alwaysFetchAccountCollectionViaEmployee = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether AccountCollectionViaEmployee already has been fetched. Setting this property to false when AccountCollectionViaEmployee
		''' has been fetched will set AccountCollectionViaEmployee to an empty collection.
		''' When the property AccountCollectionViaEmployee is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee() As Boolean
			Get
				Return Me._alreadyFetchedAccountCollectionViaEmployee
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedAccountCollectionViaEmployee AndAlso Not value AndAlso Me._accountCollectionViaEmployee IsNot Nothing Then
					Me._accountCollectionViaEmployee.Clear()
				End If
				Me._alreadyFetchedAccountCollectionViaEmployee = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'EmployeeDepartmentEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee() As EmployeeDepartmentCollection 
			Get
				Return Me.GetMultiEmployeeDepartmentCollectionViaEmployee(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for EmployeeDepartmentCollectionViaEmployee. When set to true, EmployeeDepartmentCollectionViaEmployee is always
		''' retrieved from the database instead of returning the EmployeeDepartmentCollectionViaEmployee collection which might not be populated yet.
		''' When set to false (default), the property EmployeeDepartmentCollectionViaEmployee will return the EmployeeDepartmentCollectionViaEmployee collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				Return Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee
			End Get
			Set(value As Boolean)
				Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether EmployeeDepartmentCollectionViaEmployee already has been fetched. Setting this property to false when EmployeeDepartmentCollectionViaEmployee
		''' has been fetched will set EmployeeDepartmentCollectionViaEmployee to an empty collection.
		''' When the property EmployeeDepartmentCollectionViaEmployee is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee AndAlso Not value AndAlso Me._employeeDepartmentCollectionViaEmployee IsNot Nothing Then
					Me._employeeDepartmentCollectionViaEmployee.Clear()
				End If
				Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property
		''' <summary> Retrieves all related entities of type 'EmployeeJobTitleEntity' using a relation of type 'm:n'. Lazy loads the collection if it has not been fetched yet.</summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee() As EmployeeJobTitleCollection 
			Get
				Return Me.GetMultiEmployeeJobTitleCollectionViaEmployee(False)
			End Get
		End Property
		''' <summary> Gets / sets a value indicating whether lazy loading should be disabled for EmployeeJobTitleCollectionViaEmployee. When set to true, EmployeeJobTitleCollectionViaEmployee is always
		''' retrieved from the database instead of returning the EmployeeJobTitleCollectionViaEmployee collection which might not be populated yet.
		''' When set to false (default), the property EmployeeJobTitleCollectionViaEmployee will return the EmployeeJobTitleCollectionViaEmployee collection if its populated,
		''' and if it's not populated, it will lazy load the collection from the database.
		'''  </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				Return Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee
			End Get
			Set(value As Boolean)
				Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property
		''' <summary> Gets / sets a value indicating whether EmployeeJobTitleCollectionViaEmployee already has been fetched. Setting this property to false when EmployeeJobTitleCollectionViaEmployee
		''' has been fetched will set EmployeeJobTitleCollectionViaEmployee to an empty collection.
		''' When the property EmployeeJobTitleCollectionViaEmployee is called while this property is set to false, it will lazy load the collection from the database.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				Return Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee
			End Get
			Set(value As Boolean)
				If Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee AndAlso Not value AndAlso Me._employeeJobTitleCollectionViaEmployee IsNot Nothing Then
					Me._employeeJobTitleCollectionViaEmployee.Clear()
				End If
				Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property

		''' <summary> Gets the type of the hierarchy this entity is in. </summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary> Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary> Returns the EntityType for the entity contained.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' The same number is the first type argument of every prefetch path element in
				' this class, so a change here has to be made there too.
				Return CInt(EntityType.EmployeeNationalityEntity)
			End Get
		End Property

		''' <summary> The names of the related member properties of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings must match the keys in GetRelationsForField, SetRelatedEntityProperty,
			''' GetRelatedData and the prefetch elements.
			''' </summary>
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly AccountCollectionViaEmployee____ As String = "AccountCollectionViaEmployee____"
			Public Shared ReadOnly AccountCollectionViaEmployee__ As String = "AccountCollectionViaEmployee__"
			Public Shared ReadOnly AccountCollectionViaEmployee___ As String = "AccountCollectionViaEmployee___"
			Public Shared ReadOnly AccountCollectionViaEmployee_ As String = "AccountCollectionViaEmployee_"
			Public Shared ReadOnly AccountCollectionViaEmployee As String = "AccountCollectionViaEmployee"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee As String = "EmployeeDepartmentCollectionViaEmployee"
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee As String = "EmployeeJobTitleCollectionViaEmployee"

			''' <summary>
			''' Private, so the class is never instantiated; it only holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
