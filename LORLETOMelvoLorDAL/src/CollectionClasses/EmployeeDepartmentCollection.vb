Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses

Namespace CollectionClasses
''' <summary>
''' Typed collection of EmployeeDepartmentEntity objects. Its fill methods load it with departments
''' reached through employees from an account, a job title or a nationality, and the results stay in
''' memory until SaveMulti is called. It is Serializable, so it can be serialized together with the
''' base class's data.
''' </summary>
<Serializable()> _
Public Class EmployeeDepartmentCollection
	Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of EmployeeDepartmentEntity)

#Region "Class Member Declarations"
#End Region

	Public Sub New()
		' Sets the default factory. Every fetch below builds entities through EntityFactoryToUse,
		' which this sets.
		MyBase.New(New FactoryClasses.EmployeeDepartmentEntityFactory())
	End Sub
	
	Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of EmployeeDepartmentEntity))
		MyBase.New(New FactoryClasses.EmployeeDepartmentEntityFactory())
		' The given entities are added after the base class is set up with its factory. Nothing is
		' fetched or saved here.
		Me.AddRange(initialContents)
	End Sub

	''' <summary>
	''' The given factory becomes EntityFactoryToUse and is handed to every DAO fetch in place of
	''' the default factory.
	''' </summary>
	Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
		MyBase.New(entityFactoryToUse)
	End Sub

	''' <summary>
	''' Deserialization uses this constructor to rebuild the collection from SerializationInfo.
	''' Removing it breaks reading back a serialized instance. It is Protected so only the runtime
	''' and subclasses reach it.
	''' </summary>
	Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

#Region "Custom Collection Methods"

			
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Falls back to the limit and sort order set on the collection itself. It passes 0 for
		' page number and page size, the value these overloads use when no page is asked for.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' When the base class's SuppressClearInGetMulti is set, the current entities stay and the
		' fetched ones are added to them. Otherwise the collection is emptied first, so afterwards
		' it holds only what this call fetched.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		' A new DAO is created for each call. It fills this collection (Me) using the collection's
		' Transaction and EntityFactoryToUse, so a factory given to the constructor decides which
		' entity objects are built.
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' The trailing underscores select the DAO method with the same name. The four Account
		' variants differ only in which of those methods they call, so the suffix here must stay
		' matched to the suffix of this method.
		Return dao.GetMultiUsingAccountCollectionViaEmployee____(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Routes to the Overridable prefetch overload, so overriding that one also changes this
		' shorter form. The paging overloads do not go through it.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee____(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee____(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Same clear-or-append rule as the paging variant. With SuppressClearInGetMulti set,
		' prefetched entities join whatever the collection already holds.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' The prefetch path is passed with no page arguments. This set of overloads offers paging
		' or prefetching in one call, never both.
		Return dao.GetMultiUsingAccountCollectionViaEmployee____(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Uses the collection's own limit and sort with 0 for both page arguments, the same as the
		' variant without the underscore suffix.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clears first unless the base class suppresses it, so repeated calls replace the contents
		' instead of adding to them.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Calls the DAO method with the two-underscore suffix. Keep this pairing when renaming
		' either side.
		Return dao.GetMultiUsingAccountCollectionViaEmployee__(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form, so a subclass override of that method also
		' applies here.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee__(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee__(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form of the two-underscore variant. The prefetch path replaces the page
		' arguments.
		Return dao.GetMultiUsingAccountCollectionViaEmployee__(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Collection-level limit and sort, with 0 for both page arguments.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Same clear rule. Skipping the clear only happens through SuppressClearInGetMulti on the
		' base class.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Calls the DAO method with the three-underscore suffix, with the collection's Transaction
		' and entity factory.
		Return dao.GetMultiUsingAccountCollectionViaEmployee___(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form of the three-underscore variant.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee___(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee___(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form of the three-underscore variant. No page arguments are passed.
		Return dao.GetMultiUsingAccountCollectionViaEmployee___(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Collection-level limit and sort, with 0 for both page arguments.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Same clear rule as the other Account variants.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Calls the DAO method with the single-underscore suffix.
		Return dao.GetMultiUsingAccountCollectionViaEmployee_(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form, so overriding it changes this overload too.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee_(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee_(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form of the single-underscore variant.
		Return dao.GetMultiUsingAccountCollectionViaEmployee_(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' Collection-level limit and sort, with 0 for both page arguments. This is the unsuffixed
		' Account variant.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Same clear rule. Append mode depends only on SuppressClearInGetMulti.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Calls the unsuffixed DAO method. The account instance selects the related rows through
		' employees.
		Return dao.GetMultiUsingAccountCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form of the unsuffixed variant.
		Return GetMultiManyToManyUsingAccountCollectionViaEmployee(accountInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'AccountEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only AccountEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingAccountCollectionViaEmployee(ByVal accountInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form of the unsuffixed Account variant.
		Return dao.GetMultiUsingAccountCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, accountInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeJobTitleEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeJobTitleEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' The job-title variants follow the Account pattern: collection-level limit and sort, with
		' 0 for both page arguments.
		Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeJobTitleEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeJobTitleEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeJobTitleEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeJobTitleEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clears first unless SuppressClearInGetMulti is set on the base class.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' The employeeJobTitleInstance is handed on to the DAO with the collection's Transaction
		' and EntityFactoryToUse.
		Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeJobTitleInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeJobTitleEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeJobTitleEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form, so a subclass override covers this overload
		' as well.
		Return GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(employeeJobTitleInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeJobTitleEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeJobTitleEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingEmployeeJobTitleCollectionViaEmployee(ByVal employeeJobTitleInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form. The path is passed in place of the page arguments.
		Return dao.GetMultiUsingEmployeeJobTitleCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeJobTitleInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeNationalityEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeNationalityEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
		' The nationality variants follow the same pattern: collection-level limit and sort, with
		' 0 for both page arguments.
		Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeNationalityEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeNationalityEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
		Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeNationalityEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeNationalityEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
		' Clears first unless SuppressClearInGetMulti is set on the base class.
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' The employeeNationalityInstance is handed on to the DAO with the collection's
		' Transaction and EntityFactoryToUse.
		Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeNationalityInstance, pageNumber, pageSize)

	End Function

	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeNationalityEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeNationalityEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		' Delegates to the Overridable prefetch form, so a subclass override covers this overload
		' as well.
		Return GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(employeeNationalityInstance, MyBase.MaxNumberOfItemsToReturn, MyBase.SortClauses, prefetchPathToUse)
	End Function
	
	''' <summary> Retrieves in this EmployeeDepartmentCollection a set of entities related to this collection of EmployeeDepartmentEntity objects, using a relation of type 'M:N'. Related entities of type 'EmployeeNationalityEntity' will be retrieved and added to this collection. Any previous related entities will be deleted in this EmployeeDepartmentCollection before retrieving (if any), so after this method is successfully executed, this collection will contain only EmployeeNationalityEntity objects.</summary>
	''' <remarks>This method updates the in-memory objects of this collection but does not commit them to persistent storage. To save this EmployeeDepartmentCollection with the just fetched collection, call SaveMulti() on this collection.</remarks>
	Public Overridable Function GetMultiManyToManyUsingEmployeeNationalityCollectionViaEmployee(ByVal employeeNationalityInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
		If Not MyBase.SuppressClearInGetMulti Then
			Me.Clear()
		end if
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' Prefetch form. The path is passed in place of the page arguments.
		Return dao.GetMultiUsingEmployeeNationalityCollectionViaEmployee(MyBase.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, MyBase.EntityFactoryToUse, employeeNationalityInstance, prefetchPathToUse)
	End Function

	''' <summary> Retrieves EmployeeDepartment entities matching the filter as a DataTable.</summary>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
		' No relations and 0 for both page arguments, so the filtered rows, up to
		' maxNumberOfItemsToReturn, come back as one unpaged table.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
	End Function

	''' <summary> Retrieves EmployeeDepartment entities matching the filter as a DataTable.</summary>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection) As System.Data.DataTable
		' The same as the overload above, but with relations passed through so the filter can name
		' fields of joined entities.
		Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
	End Function

	''' <summary> Retrieves EmployeeDepartment entities matching the filter as a DataTable, using paging.</summary>
	Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
		' This method is Shared, so there is no collection instance and no MyBase.Transaction to
		' use. The DAO call gets no transaction argument.
		Dim dao As DAOClasses.EmployeeDepartmentDAO = DAOFactory.CreateEmployeeDepartmentDAO()
		' The DAO takes its arguments in a different order from this method: limit and sort come
		' first, then the filter. Keep that mapping when either signature changes, or the filter
		' and sort values end up in the wrong places.
		Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
	End Function

	''' <summary> Gets a scalar value, calculated with the aggregate. the field index specified is the field the aggregate is applied on.</summary>
	Public Function GetScalar(ByVal fieldIndex As EmployeeDepartmentFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
		' Passes Nothing for the expression, so any expression the field already carries is kept.
		' The aggregate still overrides it unless the aggregate is None.
		Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
	End Function

	''' <summary> Gets a scalar value, calculated with the aggregate and expression specified.</summary>
	Public Function GetScalar(ByVal fieldIndex As EmployeeDepartmentFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
		' Filter, relations and grouping are all Nothing, so the DAO gets no restriction beyond
		' the field, expression and aggregate.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
	End Function

	''' <summary> Gets a scalar value, calculated with the aggregate and expression specified, using the filter specified.</summary>
	Public Function GetScalar(ByVal fieldIndex As EmployeeDepartmentFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
		' Passes no relations, so the filter can only name fields the DAO can reach without joins.
		' Use the full overload when it needs joined entities.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
	End Function

	''' <summary> Gets a scalar value, calculated with the aggregate and expression specified, using the filter and grouping specified.</summary>
	Public Function GetScalar(ByVal fieldIndex As EmployeeDepartmentFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
		' Grouping is passed on, but relations are still Nothing. Use the full overload when
		' grouping or filtering needs joined entities.
		Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
	End Function

	''' <summary> Gets a scalar value, calculated with the aggregate and expression specified, using the filter, relations and grouping specified.</summary>
	Public Overridable Function GetScalar(ByVal fieldIndex As EmployeeDepartmentFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As SD.LLBLGen.Pro.ORMSupportClasses.IRelationCollection, ByVal groupByClause As SD.LLBLGen.Pro.ORMSupportClasses.IGroupByCollection) As Object
		Dim dao As DAOClasses.EmployeeDepartmentDAO
		' A field set of size 1 holds only index 0, so the DAO gets exactly one column to compute
		' the scalar over. The expression and aggregate below are both set on that one column.
		Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
		fields(0) = EntityFieldFactory.Create(fieldIndex)
		' A field can already carry its own expression when the field factory creates it. That
		' expression is replaced only when the field has none or the caller passes one. Passing
		' Nothing therefore keeps the field's expression rather than clearing it.
		If (fields(0).ExpressionToApply Is Nothing) OrElse (Not expressionToExecute Is Nothing) Then
			fields(0).ExpressionToApply = expressionToExecute
		End If
		' The aggregate follows the same rule. AggregateFunction.None from the caller leaves any
		' aggregate already on the field in place, and any other value overrides it. For example,
		' a caller that passes Sum gets Sum, and a caller that passes None keeps whatever the
		' field had.
		If (fields(0).AggregateFunctionToApply = SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) OrElse (aggregateToApply <> SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction.None) Then
			fields(0).AggregateFunctionToApply = aggregateToApply
		End If
		dao = DAOFactory.CreateEmployeeDepartmentDAO()
		' The query runs in the collection's Transaction when one is set. Filter, relations and
		' groupByClause may each be Nothing, as the shorter overloads pass them.
		Return dao.GetScalar(fields, MyBase.Transaction, Filter, relations, groupByClause)
	End Function

	''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
	Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
		' The base class gets its DAO through this method for the work it does itself. It must
		' return the EmployeeDepartment DAO so that work runs against the right entity.
		Return DAOFactory.CreateEmployeeDepartmentDAO()
	End Function

	''' <summary> Creates a new transaction object</summary>
	Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
		' The base class builds its transaction through this method. The isolation level and name
		' go to HelperClasses.Transaction unchanged.
		Return New HelperClasses.Transaction(levelOfIsolation, name)
	End Function

#End Region
	
#Region "Custom DAO Code (Collection Level)"
    ' // Custom code, which goes into the partial DAO class on the collection level, specified in the "DAO" part of the templatebinding
    ' // belonging to the entity which is bound to this entity collection.
#End Region
	
#Region "Included Code"

#End Region

End Class
End Namespace
