Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses

Namespace EntityClasses
    ''' <summary>
    ''' Base class for the Withdrawal entity.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class WithdrawalEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        Private WithEvents _accountCheque As AccountChequeEntity
        Private _alwaysFetchAccountCheque, _alreadyFetchedAccountCheque, _accountChequeReturnsNewIfNotFound As Boolean
        Private WithEvents _bankAccount As BankAccountEntity
        Private _alwaysFetchBankAccount, _alreadyFetchedBankAccount, _bankAccountReturnsNewIfNotFound As Boolean
        Private WithEvents _cashAccount As CashAccountEntity
        Private _alwaysFetchCashAccount, _alreadyFetchedCashAccount, _cashAccountReturnsNewIfNotFound As Boolean
        Private WithEvents _payee As PayeeEntity
        Private _alwaysFetchPayee, _alreadyFetchedPayee, _payeeReturnsNewIfNotFound As Boolean
        Private WithEvents _paymentType As PaymentTypeEntity
        Private _alwaysFetchPaymentType, _alreadyFetchedPaymentType, _paymentTypeReturnsNewIfNotFound As Boolean

        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

        ''' <summary>
        ''' Runs once per AppDomain before any instance or shared member is used, so the
        ''' dictionaries below are always set.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> 
        ''' Default constructor. 
        ''' </summary> 
        Public Sub New()
            Me.InitClassEmpty(Nothing)
        End Sub

        ''' <summary> 
        ''' Constructor which takes the primary key of the entity to read 
        ''' </summary> 
        Public Sub New(ByVal strWithdrawalId As String)
            Me.InitClassFetch(strWithdrawalId, Nothing, Nothing)
        End Sub

        ''' <summary> 
        ''' Constructor which takes the primary key of the entity to read and a prefetchpath which will be used to load related entities with the root entity.
        ''' </summary> 
        Public Sub New(ByVal strWithdrawalId As String, ByVal prefetchPathToUse As IPrefetchPath)
            Me.InitClassFetch(strWithdrawalId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary> 
        ''' Constructor which takes the primary key of the entity to read and the validator to use.
        ''' </summary> 
        Public Sub New(ByVal strWithdrawalId As String, ByVal validator As IValidator)
            Me.InitClassFetch(strWithdrawalId, validator, Nothing)
        End Sub

        ''' <summary> 
        ''' Protected constructor for deserialization.
        ''' </summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)

            ' Each name read here must match the name written in GetObjectData. A renamed key on
            ' either side makes deserialization fail on the missing entry.
            Me._accountCheque = DirectCast(info.GetValue("_accountCheque", GetType(AccountChequeEntity)), AccountChequeEntity)
            If Not Me._accountCheque Is Nothing Then
                ' The AfterSave subscription is not carried through serialization, so it is
                ' attached again for each related entity that came back.
                AddHandler Me._accountCheque.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._accountChequeReturnsNewIfNotFound = info.GetBoolean("_accountChequeReturnsNewIfNotFound")
            Me._alwaysFetchAccountCheque = info.GetBoolean("_alwaysFetchAccountCheque")
            Me._alreadyFetchedAccountCheque = info.GetBoolean("_alreadyFetchedAccountCheque")
            Me._bankAccount = DirectCast(info.GetValue("_bankAccount", GetType(BankAccountEntity)), BankAccountEntity)
            If Not Me._bankAccount Is Nothing Then
                AddHandler Me._bankAccount.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._bankAccountReturnsNewIfNotFound = info.GetBoolean("_bankAccountReturnsNewIfNotFound")
            Me._alwaysFetchBankAccount = info.GetBoolean("_alwaysFetchBankAccount")
            Me._alreadyFetchedBankAccount = info.GetBoolean("_alreadyFetchedBankAccount")
            Me._cashAccount = DirectCast(info.GetValue("_cashAccount", GetType(CashAccountEntity)), CashAccountEntity)
            If Not Me._cashAccount Is Nothing Then
                AddHandler Me._cashAccount.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._cashAccountReturnsNewIfNotFound = info.GetBoolean("_cashAccountReturnsNewIfNotFound")
            Me._alwaysFetchCashAccount = info.GetBoolean("_alwaysFetchCashAccount")
            Me._alreadyFetchedCashAccount = info.GetBoolean("_alreadyFetchedCashAccount")
            Me._payee = DirectCast(info.GetValue("_payee", GetType(PayeeEntity)), PayeeEntity)
            If Not Me._payee Is Nothing Then
                AddHandler Me._payee.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._payeeReturnsNewIfNotFound = info.GetBoolean("_payeeReturnsNewIfNotFound")
            Me._alwaysFetchPayee = info.GetBoolean("_alwaysFetchPayee")
            Me._alreadyFetchedPayee = info.GetBoolean("_alreadyFetchedPayee")
            Me._paymentType = DirectCast(info.GetValue("_paymentType", GetType(PaymentTypeEntity)), PaymentTypeEntity)
            If Not Me._paymentType Is Nothing Then
                AddHandler Me._paymentType.AfterSave, AddressOf OnEntityAfterSave
            End If
            Me._paymentTypeReturnsNewIfNotFound = info.GetBoolean("_paymentTypeReturnsNewIfNotFound")
            Me._alwaysFetchPaymentType = info.GetBoolean("_alwaysFetchPaymentType")
            Me._alreadyFetchedPaymentType = info.GetBoolean("_alreadyFetchedPaymentType")
            ' The base fix-up runs only after every member above is restored, so it sees the
            ' complete related graph.
            MyBase.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

            ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary> Performs a desync setup of an FK field having been changed.</summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(fieldIndex As Integer)
            ' A directly changed FK value no longer matches the held related entity. That entity
            ' is released with a signal to it, but with resetFKFields False so the value just
            ' written is kept. The fetched flag is cleared so the next read loads the entity for
            ' the new key.
            Select Case CType(fieldIndex, WithdrawalFieldIndex)
                ' IntWithdrawalTypeId is the FK for PaymentType. The pairing is by relation, not
                ' by name.
                Case WithdrawalFieldIndex.IntWithdrawalTypeId
                    DesetupSyncPaymentType(True, False)
                    Me._alreadyFetchedPaymentType = False
                Case WithdrawalFieldIndex.StrPayeeId
                    DesetupSyncPayee(True, False)
                    Me._alreadyFetchedPayee = False
                Case WithdrawalFieldIndex.StrChequeId
                    DesetupSyncAccountCheque(True, False)
                    Me._alreadyFetchedAccountCheque = False
                Case WithdrawalFieldIndex.StrBankAccountId
                    DesetupSyncBankAccount(True, False)
                    Me._alreadyFetchedBankAccount = False
                Case WithdrawalFieldIndex.StrCashAccountId
                    DesetupSyncCashAccount(True, False)
                    Me._alreadyFetchedCashAccount = False
                ' Fields that are not FKs of this entity fall through to the base handling.
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>Returns the InheritanceInfoProvider singleton instance</summary>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>Performs any required post-deserialization actions.</summary> 
        Protected Overrides Sub PostReadXmlFixups()
            ' After an XML read, a related entity present in the XML counts as fetched, so reading
            ' the property keeps it instead of replacing it from storage. Absent ones load lazily
            ' on first read.
            Me._alreadyFetchedAccountCheque = (Not Me._accountCheque Is Nothing)
            Me._alreadyFetchedBankAccount = (Not Me._bankAccount Is Nothing)
            Me._alreadyFetchedCashAccount = (Not Me._cashAccount Is Nothing)
            Me._alreadyFetchedPayee = (Not Me._payee Is Nothing)
            Me._alreadyFetchedPaymentType = (Not Me._paymentType Is Nothing)

        End Sub

        ''' <summary> 
        ''' Gets the relations of Withdrawal for the field specified. 
        ''' </summary> 
        ''' <param name="fieldName">The name of the field to navigate on</param> 
        ''' <returns>RelationCollection</returns> 
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
            Return WithdrawalEntityBase.GetRelationsForField(fieldName)
        End Function

        ''' <summary> 
        ''' Gets the relations of Withdrawal for the field specified. 
        ''' </summary> 
        ''' <param name="fieldName">The name of the field to navigate on</param> 
        ''' <returns>RelationCollection</returns> 
        Public Shared Function GetRelationsForField(ByVal fieldName As String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
            Dim toReturn As RelationCollection = New RelationCollection()
            ' An unknown field name returns an empty collection. The PrefetchPath properties below
            ' index element 0, so each name they use must keep its case here.
            Select Case fieldName
                Case "AccountCheque"
                    toReturn.Add(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId)
                Case "BankAccount"
                    toReturn.Add(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId)
                Case "CashAccount"
                    toReturn.Add(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId)
                Case "Payee"
                    toReturn.Add(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId)
                Case "PaymentType"
                    toReturn.Add(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId)
                Case Else
            End Select
            Return toReturn
        End Function


#Region "ISerializable Members"

        ''' <summary> 
        ''' Serializes this entity into the passed serialization information.
        ''' </summary> 
        ''' <param name="info">Serialization information</param> 
        ''' <param name="context">Serialization context</param> 
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            Dim entity As IEntity
            Dim collection As IEntityCollection
            entity = Nothing
            collection = Nothing
            entity = Nothing

            ' An entity marked for deletion is written without its related entities, so a
            ' deserialized copy holds no links. Its flags are still written, so the fetched flags
            ' can be True with the member Nothing.
            If Not Me.MarkedForDeletion Then
                entity = Me._accountCheque
            End If
            info.AddValue("_accountCheque", entity)
            info.AddValue("_accountChequeReturnsNewIfNotFound", Me._accountChequeReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccountCheque", Me._alwaysFetchAccountCheque)
            info.AddValue("_alreadyFetchedAccountCheque", Me._alreadyFetchedAccountCheque)
            entity = Nothing

            If Not Me.MarkedForDeletion Then
                entity = Me._bankAccount
            End If
            info.AddValue("_bankAccount", entity)
            info.AddValue("_bankAccountReturnsNewIfNotFound", Me._bankAccountReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchBankAccount", Me._alwaysFetchBankAccount)
            info.AddValue("_alreadyFetchedBankAccount", Me._alreadyFetchedBankAccount)
            entity = Nothing

            If Not Me.MarkedForDeletion Then
                entity = Me._cashAccount
            End If
            info.AddValue("_cashAccount", entity)
            info.AddValue("_cashAccountReturnsNewIfNotFound", Me._cashAccountReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchCashAccount", Me._alwaysFetchCashAccount)
            info.AddValue("_alreadyFetchedCashAccount", Me._alreadyFetchedCashAccount)
            entity = Nothing

            If Not Me.MarkedForDeletion Then
                entity = Me._payee
            End If
            info.AddValue("_payee", entity)
            info.AddValue("_payeeReturnsNewIfNotFound", Me._payeeReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchPayee", Me._alwaysFetchPayee)
            info.AddValue("_alreadyFetchedPayee", Me._alreadyFetchedPayee)
            entity = Nothing

            If Not Me.MarkedForDeletion Then
                entity = Me._paymentType
            End If
            info.AddValue("_paymentType", entity)
            info.AddValue("_paymentTypeReturnsNewIfNotFound", Me._paymentTypeReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchPaymentType", Me._alwaysFetchPaymentType)
            info.AddValue("_alreadyFetchedPaymentType", Me._alreadyFetchedPaymentType)

            ' The base data is added after this class's entries. Entries are keyed by name, so the
            ' order only matters for readability, but every key must stay unique.
            MyBase.GetObjectData(info, context)
            ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary> Sets the related entity property to the entity specified.
        ''' Used by prefetch path logic.
        ''' </summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">The entity to set as a related entity.</param>
        ''' <remarks>Don't use this function in your code to set references. Use the appropriate property.</remarks>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            ' The fetched flag is raised before the assignment, so the getter does not start its
            ' own lazy fetch while the prefetched entity is being linked. Unknown names are
            ' ignored without error.
            Select Case propertyName
                Case "AccountCheque"
                    Me._alreadyFetchedAccountCheque = True
                    Me.AccountCheque = DirectCast(entity, AccountChequeEntity)
                Case "BankAccount"
                    Me._alreadyFetchedBankAccount = True
                    Me.BankAccount = DirectCast(entity, BankAccountEntity)
                Case "CashAccount"
                    Me._alreadyFetchedCashAccount = True
                    Me.CashAccount = DirectCast(entity, CashAccountEntity)
                Case "Payee"
                    Me._alreadyFetchedPayee = True
                    Me.Payee = DirectCast(entity, PayeeEntity)
                Case "PaymentType"
                    Me._alreadyFetchedPaymentType = True
                    Me.PaymentType = DirectCast(entity, PaymentTypeEntity)
                Case Else
            End Select
        End Sub

        ''' <summary> Sets the internal member variable referenced by fieldName to the related entity.
        ''' Used by prefetch path logic.
        ''' </summary>
        ''' <param name="relatedEntity"></param>
        ''' <param name="fieldName">Name of the property.</param>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            ' This links from the related side without signalling back. Unknown field names are
            ' ignored.
            Select Case fieldName
                Case "AccountCheque"
                    SetupSyncAccountCheque(relatedEntity)
                Case "BankAccount"
                    SetupSyncBankAccount(relatedEntity)
                Case "CashAccount"
                    SetupSyncCashAccount(relatedEntity)
                Case "Payee"
                    SetupSyncPayee(relatedEntity)
                Case "PaymentType"
                    SetupSyncPaymentType(relatedEntity)
                Case Else
            End Select
        End Sub

        ''' <summary> Unsets the related entity property referenced by fieldName. 
        ''' Used by prefetch path logic.</summary>
        ''' <param name="relatedEntity"></param>
        ''' <param name="fieldName">Name of the property.</param>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' The call comes from the related side, so that side is not signalled again. The FK
            ' field is reset. The related entity passed in is not compared with the one held.
            Select Case fieldName
                Case "AccountCheque"
                    DesetupSyncAccountCheque(False, True)
                Case "BankAccount"
                    DesetupSyncBankAccount(False, True)
                Case "CashAccount"
                    DesetupSyncCashAccount(False, True)
                Case "Payee"
                    DesetupSyncPayee(False, True)
                Case "PaymentType"
                    DesetupSyncPaymentType(False, True)
                Case Else
            End Select
        End Sub

        ''' <summary>Returns a list of all entities, of type 'direct entity', which are depending on the passed entity</summary>
        Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            ' No entity depends on a withdrawal from this side, so the list is always empty.
            Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()

            Return toReturn
        End Function

        ''' <summary>Returns a list of all entities, of type 'direct entity', which this entity is depending on, e.g. entities this entity has to be saved before.</summary>
        Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
            ' Only related entities actually held are listed, so a recursive save writes those
            ' rows before this one, whose FK fields point at them. Links that were never loaded
            ' are left out and are not saved.
            Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntity)()
            If Not Me._accountCheque Is Nothing Then
                toReturn.Add(Me._accountCheque)
            End If
            If Not Me._bankAccount Is Nothing Then
                toReturn.Add(Me._bankAccount)
            End If
            If Not Me._cashAccount Is Nothing Then
                toReturn.Add(Me._cashAccount)
            End If
            If Not Me._payee Is Nothing Then
                toReturn.Add(Me._payee)
            End If
            If Not Me._paymentType Is Nothing Then
                toReturn.Add(Me._paymentType)
            End If

            Return toReturn
        End Function

        ''' <summary>Returns a list of all EntityCollections this Entity references.</summary>
        Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)
            ' This entity has no to-many collections, so the list is always empty.
            Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection) = New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection)()

            Return toReturn
        End Function

#End Region

#Region "Custom Methods"
        ''' <summary> 
        ''' Retrieves the entity using the specified primary key.
        ''' </summary> 
        ''' <returns>True if succeeded, false otherwise</returns> 
        Public Function FetchUsingPK(ByVal strWithdrawalId As String) As Boolean
            Return FetchUsingPK(strWithdrawalId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary> 
        ''' Retrieves the entity using the specified primary key.
        ''' </summary> 
        ''' <returns>True if succeeded, false otherwise</returns> 
        Public Function FetchUsingPK(ByVal strWithdrawalId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strWithdrawalId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary> 
        ''' Retrieves the entity using the specified primary key.
        ''' </summary> 
        ''' <returns>True if succeeded, false otherwise</returns> 
        Public Function FetchUsingPK(ByVal strWithdrawalId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            ' Unlike the fetching constructor, a miss through FetchUsingPK does not change IsNew.
            ' Callers must check the returned Boolean themselves.
            Return Fetch(strWithdrawalId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary> 
        ''' Retrieves the entity using the specified primary key.
        ''' </summary> 
        ''' <returns>True if succeeded, false otherwise</returns> 
        Public Function FetchUsingPK(ByVal strWithdrawalId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strWithdrawalId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary> 
        ''' Refetches this entity from the persistent storage. Will reset any modifications made to any of the fields of this entity. 
        ''' </summary>
        ''' <remarks>Any related entities are not refetched.</remarks>
        Public Overrides Function Refetch() As Boolean
            ' The refetch uses the key currently in memory. If StrWithdrawalId was changed, the
            ' refetch reads the row for the new value. No prefetch path is used, and a miss
            ' returns False without changing IsNew.
            Return Fetch(Me.StrWithdrawalId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Tests the original value of the field specified by the parameter for null.</summary>
        ''' <param name='fieldIndex'>The index of the field to test the value for null.</param>
        ''' <returns>true if the original value of the field represented by the fieldindex is null,
        ''' false otherwise.</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As WithdrawalFieldIndex) As Boolean
            ' This checks the field as loaded, so a null loaded from storage still reports True
            ' after a new value is set in memory.
            Return Me.Fields(fieldIndex).IsNull
        End Function

        ''' <summary>
        ''' Tests the value of the current in-memory loaded field specified by the parameter for null.</summary>
        ''' <param name='fieldIndex'>The index of the field to test the current value for null.</param>
        ''' <returns>true if the current value of the field represented by the fieldindex is null,
        ''' false otherwise.</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As WithdrawalFieldIndex) As Boolean
            ' This reflects in-memory edits, so it differs from TestOriginalFieldValueForNull once
            ' a value is changed.
            Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function

#End Region

        Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
            Return New RelationClasses.WithdrawalRelations().GetAllRelations()
        End Function

#Region "Custom Entity Collection retrieval to solve 1:1 issues"
        ''' <summary>Retrieves the related entity of type 'AccountCheque', using a relation of type 'n:1'</summary>
        ''' <returns>A AccountChequeEntity object</returns>
        Public Overridable Function GetSingleAccountCheque() As AccountChequeEntity
            Return GetSingleAccountCheque(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'AccountCheque', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch another instance of the related entity with fresh values.</param>
        ''' <returns>A AccountChequeEntity object</returns>
        Public Overridable Function GetSingleAccountCheque(ByVal forceFetch As Boolean) As AccountChequeEntity
            ' The fetch is skipped while serializing, deserializing or in design mode. Reading the
            ' property there returns whatever _accountCheque holds, possibly Nothing, and never
            ' touches storage. forceFetch and AlwaysFetch bypass only the already-fetched test,
            ' not these guards.
            If (Not Me._alreadyFetchedAccountCheque Or forceFetch Or Me._alwaysFetchAccountCheque) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim canLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId)
                Dim newEntity As AccountChequeEntity = New AccountChequeEntity()
                ' The probe entity joins the running transaction before fetching, so the read runs
                ' on that transaction's connection. It is taken out again below when nothing was
                ' found, so a discarded instance is not left enlisted.
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim wasSuccesful As Boolean = False
                If canLazyLoad Then
                    ' The lookup uses the current FK value. A value with no matching row leaves
                    ' wasSuccesful False and falls to the ReturnsNewIfNotFound branch.
                    wasSuccesful = newEntity.FetchUsingPK(Me.StrChequeId)
                End If
                If wasSuccesful Then
                    ' The context returns the instance it already tracks for the same row, so
                    ' within one context every withdrawal that points to the same cheque shares
                    ' one AccountChequeEntity object.
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), AccountChequeEntity)
                    End If
                    Me.AccountCheque = newEntity
                ElseIf Me._accountChequeReturnsNewIfNotFound Then
                    ' When lazy loading is blocked, an entity that is already held is kept rather
                    ' than replaced by an empty one. When lazy loading ran and found nothing, the
                    ' held entity is always replaced by the new empty instance.
                    If canLazyLoad OrElse ((Not canLazyLoad) AndAlso (Me._accountCheque Is Nothing)) Then
                        Me.AccountCheque = newEntity
                    End If
                Else
                    Me.AccountCheque = Nothing
                End If
                ' The flag follows the fetch result, not the outcome of the property. After a miss
                ' or a blocked load it stays False, so every later read of AccountCheque runs the
                ' fetch again, and with ReturnsNewIfNotFound it hands out a fresh empty entity
                ' each time.
                Me._alreadyFetchedAccountCheque = wasSuccesful
                If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._accountCheque
        End Function

        ''' <summary>Retrieves the related entity of type 'BankAccount', using a relation of type 'n:1'</summary>
        ''' <returns>A BankAccountEntity object</returns>
        Public Overridable Function GetSingleBankAccount() As BankAccountEntity
            Return GetSingleBankAccount(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'BankAccount', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch another instance of the related entity with fresh values.</param>
        ''' <returns>A BankAccountEntity object</returns>
        Public Overridable Function GetSingleBankAccount(ByVal forceFetch As Boolean) As BankAccountEntity
            ' Same rules as GetSingleAccountCheque: the fetch runs only when not yet fetched, or
            ' when forced or always-fetch is set, and never during serialization or in design
            ' mode.
            If (Not Me._alreadyFetchedBankAccount Or forceFetch Or Me._alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim canLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId)
                Dim newEntity As BankAccountEntity = New BankAccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim wasSuccesful As Boolean = False
                If canLazyLoad Then
                    wasSuccesful = newEntity.FetchUsingPK(Me.StrBankAccountId)
                End If
                If wasSuccesful Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), BankAccountEntity)
                    End If
                    Me.BankAccount = newEntity
                ElseIf Me._bankAccountReturnsNewIfNotFound Then
                    ' With lazy loading blocked, a held BankAccount is kept. After a lazy load
                    ' that found nothing, it is replaced by the empty instance.
                    If canLazyLoad OrElse ((Not canLazyLoad) AndAlso (Me._bankAccount Is Nothing)) Then
                        Me.BankAccount = newEntity
                    End If
                Else
                    Me.BankAccount = Nothing
                End If
                ' A miss leaves the flag False, so the next read of BankAccount repeats the fetch.
                Me._alreadyFetchedBankAccount = wasSuccesful
                If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._bankAccount
        End Function

        ''' <summary>Retrieves the related entity of type 'CashAccount', using a relation of type 'n:1'</summary>
        ''' <returns>A CashAccountEntity object</returns>
        Public Overridable Function GetSingleCashAccount() As CashAccountEntity
            Return GetSingleCashAccount(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'CashAccount', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch another instance of the related entity with fresh values.</param>
        ''' <returns>A CashAccountEntity object</returns>
        Public Overridable Function GetSingleCashAccount(ByVal forceFetch As Boolean) As CashAccountEntity
            ' Same fetch rules as GetSingleAccountCheque, keyed by StrCashAccountId.
            If (Not Me._alreadyFetchedCashAccount Or forceFetch Or Me._alwaysFetchCashAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim canLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId)
                Dim newEntity As CashAccountEntity = New CashAccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim wasSuccesful As Boolean = False
                If canLazyLoad Then
                    wasSuccesful = newEntity.FetchUsingPK(Me.StrCashAccountId)
                End If
                If wasSuccesful Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), CashAccountEntity)
                    End If
                    Me.CashAccount = newEntity
                ElseIf Me._cashAccountReturnsNewIfNotFound Then
                    If canLazyLoad OrElse ((Not canLazyLoad) AndAlso (Me._cashAccount Is Nothing)) Then
                        Me.CashAccount = newEntity
                    End If
                Else
                    Me.CashAccount = Nothing
                End If
                ' A miss leaves the flag False, so the next read of CashAccount repeats the fetch.
                Me._alreadyFetchedCashAccount = wasSuccesful
                If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._cashAccount
        End Function

        ''' <summary>Retrieves the related entity of type 'Payee', using a relation of type 'n:1'</summary>
        ''' <returns>A PayeeEntity object</returns>
        Public Overridable Function GetSinglePayee() As PayeeEntity
            Return GetSinglePayee(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'Payee', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch another instance of the related entity with fresh values.</param>
        ''' <returns>A PayeeEntity object</returns>
        Public Overridable Function GetSinglePayee(ByVal forceFetch As Boolean) As PayeeEntity
            ' Same fetch rules as GetSingleAccountCheque, keyed by StrPayeeId.
            If (Not Me._alreadyFetchedPayee Or forceFetch Or Me._alwaysFetchPayee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim canLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId)
                Dim newEntity As PayeeEntity = New PayeeEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim wasSuccesful As Boolean = False
                If canLazyLoad Then
                    wasSuccesful = newEntity.FetchUsingPK(Me.StrPayeeId)
                End If
                If wasSuccesful Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), PayeeEntity)
                    End If
                    Me.Payee = newEntity
                ElseIf Me._payeeReturnsNewIfNotFound Then
                    If canLazyLoad OrElse ((Not canLazyLoad) AndAlso (Me._payee Is Nothing)) Then
                        Me.Payee = newEntity
                    End If
                Else
                    Me.Payee = Nothing
                End If
                ' A miss leaves the flag False, so the next read of Payee repeats the fetch.
                Me._alreadyFetchedPayee = wasSuccesful
                If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._payee
        End Function

        ''' <summary>Retrieves the related entity of type 'PaymentType', using a relation of type 'n:1'</summary>
        ''' <returns>A PaymentTypeEntity object</returns>
        Public Overridable Function GetSinglePaymentType() As PaymentTypeEntity
            Return GetSinglePaymentType(False)
        End Function

        ''' <summary>Retrieves the related entity of type 'PaymentType', using a relation of type 'n:1'</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch another instance of the related entity with fresh values.</param>
        ''' <returns>A PaymentTypeEntity object</returns>
        Public Overridable Function GetSinglePaymentType(ByVal forceFetch As Boolean) As PaymentTypeEntity
            ' Same fetch rules as GetSingleAccountCheque. Note that PaymentType is keyed by
            ' IntWithdrawalTypeId, not by a field named after it.
            If (Not Me._alreadyFetchedPaymentType Or forceFetch Or Me._alwaysFetchPaymentType) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
                Dim canLazyLoad As Boolean = MyBase.CheckIfLazyLoadingShouldOccur(WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId)
                Dim newEntity As PaymentTypeEntity = New PaymentTypeEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim wasSuccesful As Boolean = False
                If canLazyLoad Then
                    wasSuccesful = newEntity.FetchUsingPK(Me.IntWithdrawalTypeId)
                End If
                If wasSuccesful Then
                    If Not Me.ActiveContext Is Nothing Then
                        newEntity = DirectCast(Me.ActiveContext.[Get](newEntity), PaymentTypeEntity)
                    End If
                    Me.PaymentType = newEntity
                ElseIf Me._paymentTypeReturnsNewIfNotFound Then
                    If canLazyLoad OrElse ((Not canLazyLoad) AndAlso (Me._paymentType Is Nothing)) Then
                        Me.PaymentType = newEntity
                    End If
                Else
                    Me.PaymentType = Nothing
                End If
                ' A miss leaves the flag False, so the next read of PaymentType repeats the fetch.
                Me._alreadyFetchedPaymentType = wasSuccesful
                If Me.ParticipatesInTransaction AndAlso Not wasSuccesful Then
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return Me._paymentType
        End Function

#End Region

#Region "Base Class Override Methods "

        ''' <summary> 
        ''' Adds the internal sub-Entities (if any) to the context.
        ''' <remarks>Only used by generated code.</remarks> 
        ''' </summary>
        Protected Overrides Sub AddInternalsToContext()
            ' Only related entities held now get the context. Ones loaded later are matched to the
            ' context in the GetSingle methods.
            If Not Me._accountCheque Is Nothing Then
                Me._accountCheque.ActiveContext = Me.ActiveContext
            End If
            If Not Me._bankAccount Is Nothing Then
                Me._bankAccount.ActiveContext = Me.ActiveContext
            End If
            If Not Me._cashAccount Is Nothing Then
                Me._cashAccount.ActiveContext = Me.ActiveContext
            End If
            If Not Me._payee Is Nothing Then
                Me._payee.ActiveContext = Me.ActiveContext
            End If
            If Not Me._paymentType Is Nothing Then
                Me._paymentType.ActiveContext = Me.ActiveContext
            End If
        End Sub

        ''' <summary> 
        ''' Performs the insert action of a new Entity into the persistent storage.
        ''' <remarks>Only used by generated code.</remarks> 
        ''' </summary>
        Protected Overrides Function InsertEntity() As Boolean
            ' Outside a transaction MyBase.Transaction is Nothing, and the insert runs on its own.
            Dim dao As WithdrawalDAO = DirectCast(Me.CreateDAOInstance(), WithdrawalDAO)
            Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
            ' __LLBLGENPRO_USER_CODE_REGION_START InsertEntity
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Function

        ''' <summary>
        ''' Performs the update action of an existing Entity to the persistent storage.
        ''' <remarks>Only used by generated code.</remarks> 
        ''' </summary>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As WithdrawalDAO = DirectCast(Me.CreateDAOInstance(), WithdrawalDAO)
            ' Writes the current field values for the existing row within the running transaction,
            ' if any.
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
            ' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Function

        ''' <summary> 
        ''' Performs the update action of an existing Entity to the persistent storage, using the update restriction specified.
        ''' <remarks>Only used by generated code.</remarks> 
        ''' </summary>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As WithdrawalDAO = DirectCast(Me.CreateDAOInstance(), WithdrawalDAO)
            ' The extra predicate narrows which row may be updated. The result tells whether the
            ' update went through.
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
            ' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Function

        ''' <summary> 
        ''' Initializes the class members
        ''' </summary> 
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            ' Fields are created before IsNew is set, and the validator is set before member
            ' setup, so PerformDependencyInjection sees both.
            Me.OnInitializing()


            MyBase.Fields = Me.CreateFields()

            MyBase.IsNew = True

            MyBase.Validator = validatorToUse
            Me.InitClassMembers()
            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Me.OnInitialized()
        End Sub

        ''' <summary>Creates the fields for this entity</summary>
        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.WithdrawalEntity)
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
            ' Transactions started through this entity use the project's own Transaction class,
            ' which the lazy fetches above join.
            Return New HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            ' This provider supplies the defaults returned for nulls when GetValue is called with
            ' True.
            Return New HelperClasses.TypeDefaultValue()
        End Function

#End Region
        ''' <summary>
        ''' Gets all related data objects, related to this entity instance.
        ''' </summary>
        ''' <remarks>The returned dictionary will be filled with key-value pairs, where the key is the name of the property which represents the related data element, and the value is the reference to the element itself.</remarks>
        Public Overrides Function GetRelatedData() As System.Collections.Generic.Dictionary(Of String, Object)
            ' The private members are read instead of the properties, so calling this never
            ' triggers a lazy fetch. Unloaded links appear with the value Nothing, but every key
            ' is always present.
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            toReturn.Add("AccountCheque", Me._accountCheque)
            toReturn.Add("BankAccount", Me._bankAccount)
            toReturn.Add("CashAccount", Me._cashAccount)
            toReturn.Add("Payee", Me._payee)
            toReturn.Add("PaymentType", Me._paymentType)
            Return toReturn
        End Function

        ''' <summary> 
        ''' Initializes the class members and fetches the entity with the primary key specified.
        ''' </summary> 
        Protected Overridable Sub InitClassFetch(ByVal strWithdrawalId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            Me.OnInitializing()
            MyBase.Validator = validator
            Me.InitClassMembers()
            MyBase.Fields = Me.CreateFields()
            ' CreateFields must run before this call, because Fetch writes into Fields(1). Unlike
            ' InitClassEmpty, member setup here comes before the fields are created.
            Dim wasSuccesful As Boolean = Fetch(strWithdrawalId, prefetchPathToUse, Nothing, Nothing)
            ' A key that matches no row leaves the entity marked new. A later save then goes
            ' through InsertEntity instead of UpdateEntity, using whatever key is in the fields.
            MyBase.IsNew = Not wasSuccesful
            Me.OnInitialized()
        End Sub

        ''' <summary> 
        ''' Initializes the class members.
        ''' </summary> 
        Private Sub InitClassMembers()
            Me._accountCheque = Nothing
            ' Defaults to True: reading AccountCheque when no row matches gives an empty new
            ' entity, not Nothing. The same default applies to the four links below.
            Me._accountChequeReturnsNewIfNotFound = True
            Me._alwaysFetchAccountCheque = False
            Me._alreadyFetchedAccountCheque = False
            Me._bankAccount = Nothing
            Me._bankAccountReturnsNewIfNotFound = True
            Me._alwaysFetchBankAccount = False
            Me._alreadyFetchedBankAccount = False
            Me._cashAccount = Nothing
            Me._cashAccountReturnsNewIfNotFound = True
            Me._alwaysFetchCashAccount = False
            Me._alreadyFetchedCashAccount = False
            Me._payee = Nothing
            Me._payeeReturnsNewIfNotFound = True
            Me._alwaysFetchPayee = False
            Me._alreadyFetchedPayee = False
            Me._paymentType = Nothing
            Me._paymentTypeReturnsNewIfNotFound = True
            Me._alwaysFetchPaymentType = False
            Me._alreadyFetchedPaymentType = False
            ' Injection runs after every member has its default, so injected settings override
            ' these defaults rather than being overwritten by them.
            Me.PerformDependencyInjection()
            Me.OnInitClassMembersComplete()
        End Sub

#Region "Class Property Declarations"
        ''' <summary>The relations object holding all relations of this entity with other entity classes.</summary>
        Public Shared ReadOnly Property Relations() As WithdrawalRelations
            Get
                ' Each access builds a new WithdrawalRelations, so nothing is cached between
                ' calls.
                Return New WithdrawalRelations()
            End Get
        End Property

        ''' <summary>The custom properties for this entity type.</summary> 
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' This returns the shared dictionary itself, so a change made through it is seen
                ' by every Withdrawal instance.
                Return WithdrawalEntityBase._customProperties
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'AccountCheque'.</summary>
        ''' <returns>Prefetch path to use.</returns>
        Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
            Get
                ' Element 0 exists only because "AccountCheque" is handled in
                ' GetRelationsForField. The relation is many-to-one: many withdrawals can point at
                ' one cheque.
                Return New PrefetchPathElement(New AccountChequeCollection(), CType(WithdrawalEntityBase.GetRelationsForField("AccountCheque")(0), IEntityRelation), CInt(EntityType.WithdrawalEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, Nothing, "AccountCheque", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'BankAccount'.</summary>
        ''' <returns>Prefetch path to use.</returns>
        Public Shared ReadOnly Property PrefetchPathBankAccount() As IPrefetchPathElement
            Get
                ' Depends on "BankAccount" being handled in GetRelationsForField.
                Return New PrefetchPathElement(New BankAccountCollection(), CType(WithdrawalEntityBase.GetRelationsForField("BankAccount")(0), IEntityRelation), CInt(EntityType.WithdrawalEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'CashAccount'.</summary>
        ''' <returns>Prefetch path to use.</returns>
        Public Shared ReadOnly Property PrefetchPathCashAccount() As IPrefetchPathElement
            Get
                ' Depends on "CashAccount" being handled in GetRelationsForField.
                Return New PrefetchPathElement(New CashAccountCollection(), CType(WithdrawalEntityBase.GetRelationsForField("CashAccount")(0), IEntityRelation), CInt(EntityType.WithdrawalEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, Nothing, "CashAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'Payee'.</summary>
        ''' <returns>Prefetch path to use.</returns>
        Public Shared ReadOnly Property PrefetchPathPayee() As IPrefetchPathElement
            Get
                ' Depends on "Payee" being handled in GetRelationsForField.
                Return New PrefetchPathElement(New PayeeCollection(), CType(WithdrawalEntityBase.GetRelationsForField("Payee")(0), IEntityRelation), CInt(EntityType.WithdrawalEntity), CInt(EntityType.PayeeEntity), 0, Nothing, Nothing, Nothing, "Payee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

        ''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entity of type 'PaymentType'.</summary>
        ''' <returns>Prefetch path to use.</returns>
        Public Shared ReadOnly Property PrefetchPathPaymentType() As IPrefetchPathElement
            Get
                ' Depends on "PaymentType" being handled in GetRelationsForField, where it maps to
                ' IntWithdrawalTypeId.
                Return New PrefetchPathElement(New PaymentTypeCollection(), CType(WithdrawalEntityBase.GetRelationsForField("PaymentType")(0), IEntityRelation), CInt(EntityType.WithdrawalEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, Nothing, "PaymentType", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property


        ''' <summary>Name of the entity in its core form: WithdrawalEntity</summary>
        <XmlIgnoreAttribute()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "WithdrawalEntity"
            End Get
        End Property

        ''' <summary>The custom properties for this entity type.</summary>
        <XmlIgnoreAttribute()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return WithdrawalEntityBase.CustomProperties
            End Get
        End Property

        ''' <summary>The custom properties for the fields of this entity type.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' Shared and returned directly, the same as CustomProperties. The inner
                ' dictionaries start empty.
                Return _fieldsCustomProperties
            End Get
        End Property


        ''' <summary>The custom properties for the fields of the type of this entity instance.</summary>
        <XmlIgnoreAttribute()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return WithdrawalEntityBase.FieldsCustomProperties
            End Get
        End Property

        ''' <summary>The CntId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                ' There is no setter here, so the value only comes from the fields as loaded.
                Return CType(GetValue(WithdrawalFieldIndex.CntId, True), Integer)
            End Get
        End Property

        ''' <summary>The StrWithdrawalId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrWithdrawalId() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrWithdrawalId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrWithdrawalId, value, True)
            End Set
        End Property

        ''' <summary>The IntWithdrawalTypeId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property IntWithdrawalTypeId() As Integer
            Get
                ' Passing True makes a null come back as the type default, so a null here reads as
                ' 0. Changing this value makes the held PaymentType stale, and
                ' PerformDesyncSetupFKFieldChange releases it for this field.
                Return CType(GetValue(WithdrawalFieldIndex.IntWithdrawalTypeId, True), Integer)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.IntWithdrawalTypeId, value, True)
            End Set
        End Property

        ''' <summary>The DtmDate property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DtmDate() As Date
            Get
                Return CType(GetValue(WithdrawalFieldIndex.DtmDate, True), Date)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DtmDate, value, True)
            End Set
        End Property

        ''' <summary>The StrCurrencyId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrCurrencyId() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrCurrencyId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrCurrencyId, value, True)
            End Set
        End Property

        ''' <summary>The DecExchangeRate property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DecExchangeRate() As Double
            Get
                Return CType(GetValue(WithdrawalFieldIndex.DecExchangeRate, True), Double)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DecExchangeRate, value, True)
            End Set
        End Property

        ''' <summary>The DecAmountRate property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DecAmountRate() As Double
            Get
                Return CType(GetValue(WithdrawalFieldIndex.DecAmountRate, True), Double)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DecAmountRate, value, True)
            End Set
        End Property

        ''' <summary>The DecAmount property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DecAmount() As Double
            Get
                ' A null amount reads as 0 here and cannot be told apart from a real 0. Use
                ' TestCurrentFieldValueForNull to tell them apart.
                Return CType(GetValue(WithdrawalFieldIndex.DecAmount, True), Double)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DecAmount, value, True)
            End Set
        End Property

        ''' <summary>The StrPayeeId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrPayeeId() As String
            Get
                ' Changing this value makes the held Payee stale, and it is released through
                ' PerformDesyncSetupFKFieldChange.
                Return CType(GetValue(WithdrawalFieldIndex.StrPayeeId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrPayeeId, value, True)
            End Set
        End Property

        ''' <summary>The StrChequeId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrChequeId() As String
            Get
                ' Changing this value makes the held AccountCheque stale, and it is released
                ' through PerformDesyncSetupFKFieldChange.
                Return CType(GetValue(WithdrawalFieldIndex.StrChequeId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrChequeId, value, True)
            End Set
        End Property

        ''' <summary>The StrChequeNo property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrChequeNo() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrChequeNo, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrChequeNo, value, True)
            End Set
        End Property

        ''' <summary>The DtmChequeDate property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DtmChequeDate() As System.Nullable(Of Date)
            Get
                ' False is passed so a null stays Nothing instead of becoming a default date.
                Return CType(GetValue(WithdrawalFieldIndex.DtmChequeDate, False), System.Nullable(Of Date))
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DtmChequeDate, value, True)
            End Set
        End Property

        ''' <summary>The StrBankAccountId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrBankAccountId() As String
            Get
                ' Changing this value makes the held BankAccount stale, and it is released through
                ' PerformDesyncSetupFKFieldChange.
                Return CType(GetValue(WithdrawalFieldIndex.StrBankAccountId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrBankAccountId, value, True)
            End Set
        End Property

        ''' <summary>The StrCashAccountId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrCashAccountId() As String
            Get
                ' Changing this value makes the held CashAccount stale, and it is released through
                ' PerformDesyncSetupFKFieldChange.
                Return CType(GetValue(WithdrawalFieldIndex.StrCashAccountId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrCashAccountId, value, True)
            End Set
        End Property

        ''' <summary>The StrRemarks property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrRemarks() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrRemarks, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrRemarks, value, True)
            End Set
        End Property

        ''' <summary>The BlnPosted property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property BlnPosted() As Boolean
            Get
                ' A null flag reads as False here.
                Return CType(GetValue(WithdrawalFieldIndex.BlnPosted, True), Boolean)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.BlnPosted, value, True)
            End Set
        End Property

        ''' <summary>The DtmPostedDate property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DtmPostedDate() As System.Nullable(Of Date)
            Get
                ' False is passed so an unset posting date stays Nothing.
                Return CType(GetValue(WithdrawalFieldIndex.DtmPostedDate, False), System.Nullable(Of Date))
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DtmPostedDate, value, True)
            End Set
        End Property

        ''' <summary>The StrGeneralLedgerId property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrGeneralLedgerId() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrGeneralLedgerId, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrGeneralLedgerId, value, True)
            End Set
        End Property

        ''' <summary>The BlnReconciled property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property BlnReconciled() As Boolean
            Get
                Return CType(GetValue(WithdrawalFieldIndex.BlnReconciled, True), Boolean)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.BlnReconciled, value, True)
            End Set
        End Property

        ''' <summary>The DecAmountReconciled property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DecAmountReconciled() As Double
            Get
                ' A null reconciled amount reads as 0 here.
                Return CType(GetValue(WithdrawalFieldIndex.DecAmountReconciled, True), Double)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DecAmountReconciled, value, True)
            End Set
        End Property

        ''' <summary>The BlnAllocated property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property BlnAllocated() As Boolean
            Get
                Return CType(GetValue(WithdrawalFieldIndex.BlnAllocated, True), Boolean)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.BlnAllocated, value, True)
            End Set
        End Property

        ''' <summary>The DecAmountAllocated property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DecAmountAllocated() As Double
            Get
                ' A null allocated amount reads as 0 here.
                Return CType(GetValue(WithdrawalFieldIndex.DecAmountAllocated, True), Double)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DecAmountAllocated, value, True)
            End Set
        End Property

        ''' <summary>The BlnVoid property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property BlnVoid() As Boolean
            Get
                Return CType(GetValue(WithdrawalFieldIndex.BlnVoid, True), Boolean)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.BlnVoid, value, True)
            End Set
        End Property

        ''' <summary>The SintRecVer property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property SintRecVer() As Short
            Get
                Return CType(GetValue(WithdrawalFieldIndex.SintRecVer, True), Short)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.SintRecVer, value, True)
            End Set
        End Property

        ''' <summary>The DtmDateEntered property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property DtmDateEntered() As Date
            Get
                Return CType(GetValue(WithdrawalFieldIndex.DtmDateEntered, True), Date)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.DtmDateEntered, value, True)
            End Set
        End Property

        ''' <summary>The StrUserName property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrUserName() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrUserName, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrUserName, value, True)
            End Set
        End Property

        ''' <summary>The StrTerminalName property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrTerminalName, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrTerminalName, value, True)
            End Set
        End Property

        ''' <summary>The StrVer property of the Entity Withdrawal<br/><br/></summary>
        Public Overridable Property StrVer() As String
            Get
                Return CType(GetValue(WithdrawalFieldIndex.StrVer, True), String)
            End Get
            Set
                SetValue(WithdrawalFieldIndex.StrVer, value, True)
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'AccountChequeEntity'. If no related entity is set for this property, null is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property AccountCheque() As AccountChequeEntity
            Get
                Return GetSingleAccountCheque(False)
            End Get
            Set
                ' During deserialization the link is wired directly, because the related side is
                ' still being rebuilt and cannot be signalled. Outside deserialization this setter
                ' never assigns _accountCheque itself. The change is routed through the related
                ' entity under the name "Withdrawal".
                If Me.IsDeserializing Then
                    SetupSyncAccountCheque(value)
                Else
                    ' Setting Nothing when nothing is held does nothing. Setting the instance
                    ' already held also does nothing, so no FK reset happens for a repeated
                    ' assignment.
                    If value Is Nothing Then
                        If Not Me._accountCheque Is Nothing Then
                            Me._accountCheque.UnsetRelatedEntity(Me, "Withdrawal")
                        End If
                    Else
                        If Me._accountCheque IsNot value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Withdrawal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a control variable which will control the behavior of fetch: if set to true, the related entity, ie. AccountCheque, defined in property 'AccountCheque' of this class
        ''' will always be refetched, from the persistent storage. If it's false, it will only be fetched if it wasn't fetched earlier. </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchAccountCheque() As Boolean
            Get
                Return Me._alwaysFetchAccountCheque
            End Get
            Set
                Me._alwaysFetchAccountCheque = Value
            End Set
        End Property

        ''' <summary>Gets / sets whether the related entity AccountCheque was already fetched. Setting this to false will clear the currently loaded related entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedAccountCheque() As Boolean
            Get
                Return Me._alreadyFetchedAccountCheque
            End Get
            Set
                ' Only a change from True to False drops the held entity, and the next read then
                ' fetches again. The FK field and the property-change handler are left as they
                ' are.
                If Me._alreadyFetchedAccountCheque AndAlso Not value Then
                    Me._accountCheque = Nothing
                End If
                Me._alreadyFetchedAccountCheque = value
            End Set
        End Property

        ''' <summary>Control variable to enable / disable that the related entity, ie. AccountCheque
        ''' defined in property 'AccountCheque' in this class will return a new instance of the related entity if the fetch executed found no related entities on the persistent layer, default value is: true.</summary>
        <Browsable(False)> _
        Public Property AccountChequeReturnsNewIfNotFound() As Boolean
            Get
                Return Me._accountChequeReturnsNewIfNotFound
            End Get
            Set
                Me._accountChequeReturnsNewIfNotFound = Value
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'BankAccountEntity'. If no related entity is set for this property, null is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property BankAccount() As BankAccountEntity
            Get
                Return GetSingleBankAccount(False)
            End Get
            Set
                ' During deserialization the link is wired directly. Otherwise the related
                ' BankAccount is told to attach or detach this withdrawal, and this setter does
                ' not assign _bankAccount.
                If Me.IsDeserializing Then
                    SetupSyncBankAccount(value)
                Else
                    If value Is Nothing Then
                        If Not Me._bankAccount Is Nothing Then
                            Me._bankAccount.UnsetRelatedEntity(Me, "Withdrawal")
                        End If
                    Else
                        If Me._bankAccount IsNot value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Withdrawal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a control variable which will control the behavior of fetch: if set to true, the related entity, ie. BankAccount, defined in property 'BankAccount' of this class
        ''' will always be refetched, from the persistent storage. If it's false, it will only be fetched if it wasn't fetched earlier. </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchBankAccount() As Boolean
            Get
                Return Me._alwaysFetchBankAccount
            End Get
            Set
                Me._alwaysFetchBankAccount = Value
            End Set
        End Property

        ''' <summary>Gets / sets whether the related entity BankAccount was already fetched. Setting this to false will clear the currently loaded related entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedBankAccount() As Boolean
            Get
                Return Me._alreadyFetchedBankAccount
            End Get
            Set
                ' Only True to False drops the held BankAccount; the FK field is untouched.
                If Me._alreadyFetchedBankAccount AndAlso Not value Then
                    Me._bankAccount = Nothing
                End If
                Me._alreadyFetchedBankAccount = value
            End Set
        End Property

        ''' <summary>Control variable to enable / disable that the related entity, ie. BankAccount
        ''' defined in property 'BankAccount' in this class will return a new instance of the related entity if the fetch executed found no related entities on the persistent layer, default value is: true.</summary>
        <Browsable(False)> _
        Public Property BankAccountReturnsNewIfNotFound() As Boolean
            Get
                Return Me._bankAccountReturnsNewIfNotFound
            End Get
            Set
                Me._bankAccountReturnsNewIfNotFound = Value
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'CashAccountEntity'. If no related entity is set for this property, null is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property CashAccount() As CashAccountEntity
            Get
                Return GetSingleCashAccount(False)
            End Get
            Set
                ' During deserialization the link is wired directly. Otherwise the change goes
                ' through the related CashAccount under the name "Withdrawal".
                If Me.IsDeserializing Then
                    SetupSyncCashAccount(value)
                Else
                    If value Is Nothing Then
                        If Not Me._cashAccount Is Nothing Then
                            Me._cashAccount.UnsetRelatedEntity(Me, "Withdrawal")
                        End If
                    Else
                        If Me._cashAccount IsNot value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Withdrawal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a control variable which will control the behavior of fetch: if set to true, the related entity, ie. CashAccount, defined in property 'CashAccount' of this class
        ''' will always be refetched, from the persistent storage. If it's false, it will only be fetched if it wasn't fetched earlier. </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCashAccount() As Boolean
            Get
                Return Me._alwaysFetchCashAccount
            End Get
            Set
                Me._alwaysFetchCashAccount = Value
            End Set
        End Property

        ''' <summary>Gets / sets whether the related entity CashAccount was already fetched. Setting this to false will clear the currently loaded related entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCashAccount() As Boolean
            Get
                Return Me._alreadyFetchedCashAccount
            End Get
            Set
                ' Only True to False drops the held CashAccount; the FK field is untouched.
                If Me._alreadyFetchedCashAccount AndAlso Not value Then
                    Me._cashAccount = Nothing
                End If
                Me._alreadyFetchedCashAccount = value
            End Set
        End Property

        ''' <summary>Control variable to enable / disable that the related entity, ie. CashAccount
        ''' defined in property 'CashAccount' in this class will return a new instance of the related entity if the fetch executed found no related entities on the persistent layer, default value is: true.</summary>
        <Browsable(False)> _
        Public Property CashAccountReturnsNewIfNotFound() As Boolean
            Get
                Return Me._cashAccountReturnsNewIfNotFound
            End Get
            Set
                Me._cashAccountReturnsNewIfNotFound = Value
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'PayeeEntity'. If no related entity is set for this property, null is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property Payee() As PayeeEntity
            Get
                Return GetSinglePayee(False)
            End Get
            Set
                ' During deserialization the link is wired directly. Otherwise the change goes
                ' through the related Payee under the name "Withdrawal".
                If Me.IsDeserializing Then
                    SetupSyncPayee(value)
                Else
                    If value Is Nothing Then
                        If Not Me._payee Is Nothing Then
                            Me._payee.UnsetRelatedEntity(Me, "Withdrawal")
                        End If
                    Else
                        If Me._payee IsNot value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Withdrawal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a control variable which will control the behavior of fetch: if set to true, the related entity, ie. Payee, defined in property 'Payee' of this class
        ''' will always be refetched, from the persistent storage. If it's false, it will only be fetched if it wasn't fetched earlier. </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchPayee() As Boolean
            Get
                Return Me._alwaysFetchPayee
            End Get
            Set
                Me._alwaysFetchPayee = Value
            End Set
        End Property

        ''' <summary>Gets / sets whether the related entity Payee was already fetched. Setting this to false will clear the currently loaded related entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPayee() As Boolean
            Get
                Return Me._alreadyFetchedPayee
            End Get
            Set
                ' Only True to False drops the held Payee; the FK field is untouched.
                If Me._alreadyFetchedPayee AndAlso Not value Then
                    Me._payee = Nothing
                End If
                Me._alreadyFetchedPayee = value
            End Set
        End Property

        ''' <summary>Control variable to enable / disable that the related entity, ie. Payee
        ''' defined in property 'Payee' in this class will return a new instance of the related entity if the fetch executed found no related entities on the persistent layer, default value is: true.</summary>
        <Browsable(False)> _
        Public Property PayeeReturnsNewIfNotFound() As Boolean
            Get
                Return Me._payeeReturnsNewIfNotFound
            End Get
            Set
                Me._payeeReturnsNewIfNotFound = Value
            End Set
        End Property

        ''' <summary>Gets / sets related entity of type 'PaymentTypeEntity'. If no related entity is set for this property, null is returned.<br/><br/></summary>
        <Browsable(False)> _
        Public Overridable Property PaymentType() As PaymentTypeEntity
            Get
                Return GetSinglePaymentType(False)
            End Get
            Set
                ' During deserialization the link is wired directly. Otherwise the change goes
                ' through the related PaymentType under the name "Withdrawal".
                If Me.IsDeserializing Then
                    SetupSyncPaymentType(value)
                Else
                    If value Is Nothing Then
                        If Not Me._paymentType Is Nothing Then
                            Me._paymentType.UnsetRelatedEntity(Me, "Withdrawal")
                        End If
                    Else
                        If Me._paymentType IsNot value Then
                            DirectCast(value, IEntity).SetRelatedEntity(Me, "Withdrawal")
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>Gets / sets a control variable which will control the behavior of fetch: if set to true, the related entity, ie. PaymentType, defined in property 'PaymentType' of this class
        ''' will always be refetched, from the persistent storage. If it's false, it will only be fetched if it wasn't fetched earlier. </summary>
        <Browsable(False)> _
        Public Property AlwaysFetchPaymentType() As Boolean
            Get
                Return Me._alwaysFetchPaymentType
            End Get
            Set
                Me._alwaysFetchPaymentType = Value
            End Set
        End Property

        ''' <summary>Gets / sets whether the related entity PaymentType was already fetched. Setting this to false will clear the currently loaded related entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedPaymentType() As Boolean
            Get
                Return Me._alreadyFetchedPaymentType
            End Get
            Set
                ' Only True to False drops the held PaymentType; IntWithdrawalTypeId is untouched.
                If Me._alreadyFetchedPaymentType AndAlso Not value Then
                    Me._paymentType = Nothing
                End If
                Me._alreadyFetchedPaymentType = value
            End Set
        End Property

        ''' <summary>Control variable to enable / disable that the related entity, ie. PaymentType
        ''' defined in property 'PaymentType' in this class will return a new instance of the related entity if the fetch executed found no related entities on the persistent layer, default value is: true.</summary>
        <Browsable(False)> _
        Public Property PaymentTypeReturnsNewIfNotFound() As Boolean
            Get
                Return Me._paymentTypeReturnsNewIfNotFound
            End Get
            Set
                Me._paymentTypeReturnsNewIfNotFound = Value
            End Set
        End Property

        ''' <summary>Returns the InheritanceHierarchyType enum value which indicates the place of this entityType in the hierarchy of this 
        ''' inheritance structure, or None if this entity doesn't participate in any inheritance structure.</summary>
        <Browsable(False), XmlIgnore()>
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                ' None means there is no subtype or supertype, so the fetch never has to work out
                ' a more specific type.
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Returns true if this entity is a subtype of another entity in an inheritance structure</summary>
        <Browsable(False), XmlIgnore()>
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the EntityType enum value which indicates the type of this entity.</summary>
        <XmlIgnoreAttribute()> _
        <Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CInt(LORLETO.MelvoLor.DAL.EntityType.WithdrawalEntity)
            End Get
        End Property

#End Region


#Region "Custom Property Hashtable Setup"
        ''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary> 
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Every field gets its own empty dictionary. The variable is reassigned before each
            ' Add, so no two fields share one instance. A duplicate field name would make Add
            ' throw, and the type would then fail to initialize.
            WithdrawalEntityBase._customProperties = New Dictionary(Of String, String)()
            WithdrawalEntityBase._fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrWithdrawalId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("IntWithdrawalTypeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DtmDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DecAmountRate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DecAmount", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrPayeeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrChequeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrChequeNo", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DtmChequeDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrCashAccountId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("BlnReconciled", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DecAmountReconciled", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrUserName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()

            WithdrawalEntityBase._fieldsCustomProperties.Add("StrVer", fieldHashtable)

        End Sub


#End Region

        ''' <summary>Removes the sync logic for member _accountCheque</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncAccountCheque(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The array lists the FK fields cleared when resetFKFields is True, here only
            ' StrChequeId. The member is cleared only after the base call, which still needs the
            ' old instance to detach its handler.
            MyBase.PerformDesetupSyncRelatedEntity(Me._accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, True, signalRelatedEntity, "Withdrawal", resetFKFields, New Integer() {CInt(WithdrawalFieldIndex.StrChequeId)})
            Me._accountCheque = Nothing
        End Sub


        ''' <summary>setups the sync logic for member _accountCheque </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncAccountCheque(ByVal relatedEntity As IEntity)
            ' Re-setting the instance already held is a no-op, so it does not reset StrChequeId.
            ' Any other value first detaches the old cheque, signalling it and resetting the FK,
            ' before the new one is attached.
            If Not Object.ReferenceEquals(Me._accountCheque, relatedEntity) Then
                DesetupSyncAccountCheque(True, True)
                Me._accountCheque = DirectCast(relatedEntity, AccountChequeEntity)
                ' The current fetched flag is passed in, so SetRelatedEntityProperty must raise
                ' the flag before assigning if the link is to count as loaded.
                MyBase.PerformSetupSyncRelatedEntity(_accountCheque, New PropertyChangedEventHandler(AddressOf OnAccountChequePropertyChanged), "AccountCheque", WithdrawalEntityBase.Relations.AccountChequeEntityUsingStrChequeId, True, _alreadyFetchedAccountCheque, New String() {})
            End If
        End Sub


        ''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
        ''' <param name="sender">The object sending the event</param>
        ''' <param name="e">The EventArgs object containing the event's data</param>
        Private Sub OnAccountChequePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            ' Setup and Desetup each build a new delegate for this method. Removal still matches
            ' because .NET delegates compare by target and method, so both must keep pointing at
            ' this same method.
            Dim propertyName As String = e.PropertyName
            ' __LLBLGENPRO_USER_CODE_REGION_START OnAccountChequePropertyChanged
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>Removes the sync logic for member _bankAccount</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncBankAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only StrBankAccountId is reset when resetFKFields is True. The member is cleared
            ' after the base call has used it.
            MyBase.PerformDesetupSyncRelatedEntity(Me._bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, True, signalRelatedEntity, "Withdrawal", resetFKFields, New Integer() {CInt(WithdrawalFieldIndex.StrBankAccountId)})
            Me._bankAccount = Nothing
        End Sub


        ''' <summary>setups the sync logic for member _bankAccount </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncBankAccount(ByVal relatedEntity As IEntity)
            ' Re-setting the same BankAccount is a no-op. A different one detaches the old link
            ' and resets StrBankAccountId first.
            If Not Object.ReferenceEquals(Me._bankAccount, relatedEntity) Then
                DesetupSyncBankAccount(True, True)
                Me._bankAccount = DirectCast(relatedEntity, BankAccountEntity)
                MyBase.PerformSetupSyncRelatedEntity(_bankAccount, New PropertyChangedEventHandler(AddressOf OnBankAccountPropertyChanged), "BankAccount", WithdrawalEntityBase.Relations.BankAccountEntityUsingStrBankAccountId, True, _alreadyFetchedBankAccount, New String() {})
            End If
        End Sub


        ''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
        ''' <param name="sender">The object sending the event</param>
        ''' <param name="e">The EventArgs object containing the event's data</param>
        Private Sub OnBankAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            ' __LLBLGENPRO_USER_CODE_REGION_START OnBankAccountPropertyChanged
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>Removes the sync logic for member _cashAccount</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncCashAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only StrCashAccountId is reset when resetFKFields is True. The member is cleared
            ' after the base call has used it.
            MyBase.PerformDesetupSyncRelatedEntity(Me._cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, True, signalRelatedEntity, "Withdrawal", resetFKFields, New Integer() {CInt(WithdrawalFieldIndex.StrCashAccountId)})
            Me._cashAccount = Nothing
        End Sub


        ''' <summary>setups the sync logic for member _cashAccount </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncCashAccount(ByVal relatedEntity As IEntity)
            ' Re-setting the same CashAccount is a no-op. A different one detaches the old link
            ' and resets StrCashAccountId first.
            If Not Object.ReferenceEquals(Me._cashAccount, relatedEntity) Then
                DesetupSyncCashAccount(True, True)
                Me._cashAccount = DirectCast(relatedEntity, CashAccountEntity)
                MyBase.PerformSetupSyncRelatedEntity(_cashAccount, New PropertyChangedEventHandler(AddressOf OnCashAccountPropertyChanged), "CashAccount", WithdrawalEntityBase.Relations.CashAccountEntityUsingStrCashAccountId, True, _alreadyFetchedCashAccount, New String() {})
            End If
        End Sub


        ''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
        ''' <param name="sender">The object sending the event</param>
        ''' <param name="e">The EventArgs object containing the event's data</param>
        Private Sub OnCashAccountPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            ' __LLBLGENPRO_USER_CODE_REGION_START OnCashAccountPropertyChanged
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>Removes the sync logic for member _payee</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncPayee(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only StrPayeeId is reset when resetFKFields is True. The member is cleared after the
            ' base call has used it.
            MyBase.PerformDesetupSyncRelatedEntity(Me._payee, New PropertyChangedEventHandler(AddressOf OnPayeePropertyChanged), "Payee", WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, True, signalRelatedEntity, "Withdrawal", resetFKFields, New Integer() {CInt(WithdrawalFieldIndex.StrPayeeId)})
            Me._payee = Nothing
        End Sub


        ''' <summary>setups the sync logic for member _payee </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncPayee(ByVal relatedEntity As IEntity)
            ' Re-setting the same Payee is a no-op. A different one detaches the old link and
            ' resets StrPayeeId first.
            If Not Object.ReferenceEquals(Me._payee, relatedEntity) Then
                DesetupSyncPayee(True, True)
                Me._payee = DirectCast(relatedEntity, PayeeEntity)
                MyBase.PerformSetupSyncRelatedEntity(_payee, New PropertyChangedEventHandler(AddressOf OnPayeePropertyChanged), "Payee", WithdrawalEntityBase.Relations.PayeeEntityUsingStrPayeeId, True, _alreadyFetchedPayee, New String() {})
            End If
        End Sub


        ''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
        ''' <param name="sender">The object sending the event</param>
        ''' <param name="e">The EventArgs object containing the event's data</param>
        Private Sub OnPayeePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            ' __LLBLGENPRO_USER_CODE_REGION_START OnPayeePropertyChanged
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary>Removes the sync logic for member _paymentType</summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
        Private Sub DesetupSyncPaymentType(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' Only IntWithdrawalTypeId is reset when resetFKFields is True. The member is cleared
            ' after the base call has used it.
            MyBase.PerformDesetupSyncRelatedEntity(Me._paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, True, signalRelatedEntity, "Withdrawal", resetFKFields, New Integer() {CInt(WithdrawalFieldIndex.IntWithdrawalTypeId)})
            Me._paymentType = Nothing
        End Sub


        ''' <summary>setups the sync logic for member _paymentType </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncPaymentType(ByVal relatedEntity As IEntity)
            ' Re-setting the same PaymentType is a no-op. A different one detaches the old link
            ' and resets IntWithdrawalTypeId first.
            If Not Object.ReferenceEquals(Me._paymentType, relatedEntity) Then
                DesetupSyncPaymentType(True, True)
                Me._paymentType = DirectCast(relatedEntity, PaymentTypeEntity)
                MyBase.PerformSetupSyncRelatedEntity(_paymentType, New PropertyChangedEventHandler(AddressOf OnPaymentTypePropertyChanged), "PaymentType", WithdrawalEntityBase.Relations.PaymentTypeEntityUsingIntWithdrawalTypeId, True, _alreadyFetchedPaymentType, New String() {})
            End If
        End Sub


        ''' <summary>Handles property change notifications which are forwarded by related entities.</summary>
        ''' <param name="sender">The object sending the event</param>
        ''' <param name="e">The EventArgs object containing the event's data</param>
        Private Sub OnPaymentTypePropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            ' __LLBLGENPRO_USER_CODE_REGION_START OnPaymentTypePropertyChanged
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub


        ''' <summary> Retrieves the entity using the specified primary key</summary>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to use for the fetch, which could be nothing</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Private Function Fetch(ByVal withdrawalId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Dim wasSuccesful As Boolean = False
            Try
                OnFetch()
                ' Do a fetch
                Dim dao As IDao = Me.CreateDAOInstance()
                ' The key is written straight into field 1 of this entity, and FetchExisting is
                ' then given the entity itself rather than the key. The forced write makes the
                ' in-memory key match the requested one even when the entity was created empty.
                CType(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite(withdrawalId)
                dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)

                ' Success is read from the field state, not from a return value. A key that
                ' matches no row leaves the state other than Fetched, so this returns False.
                wasSuccesful = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
            Finally
                ' OnFetchComplete runs in the Finally block, so it still fires when the
                ' data-access object throws. The exception then propagates and wasSuccesful is
                ' never returned.
                OnFetchComplete()
            End Try
            Return wasSuccesful
        End Function

        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        ''' <returns>DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreateWithdrawalDAO()
        End Function

        ''' <summary>Creates a new instance of the factory related to this entity</summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New WithdrawalEntityFactory()
        End Function

        ''' <summary>The names of the related entity members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names handled in SetRelatedEntityProperty,
            ''' SetRelatedEntity, UnsetRelatedEntity and GetRelationsForField. A mismatch is ignored
            ''' silently there.
            ''' </summary>
            Public Shared ReadOnly AccountCheque As String = "AccountCheque"
            Public Shared ReadOnly BankAccount As String = "BankAccount"
            Public Shared ReadOnly CashAccount As String = "CashAccount"
            Public Shared ReadOnly Payee As String = "Payee"
            Public Shared ReadOnly PaymentType As String = "PaymentType"

            ''' <summary>
            ''' The private constructor keeps this a holder of constants only.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class

#Region "Included Code"

#End Region

    End Class
End Namespace
