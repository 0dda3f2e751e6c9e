Imports System.ComponentModel
Imports System.Xml.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace EntityClasses
Partial Public MustInherit Class VendorEntityBase
    Inherits CommonEntityBase

#Region "SetupCustomPropertyHashtables"
    ''' <summary> Initializes the hashtables for the entity type and entity field custom properties.
    ''' </summary>
    Private Shared Sub SetupCustomPropertyHashtables()
        ' These are Shared, so every Vendor instance sees the same tables. Dictionary.Add throws
        ' on a duplicate key, so each field name may be registered only once below.
        _customProperties = New Dictionary(Of String, String)
        _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))

        ' Each field gets its own new dictionary. Reusing one instance would make a custom
        ' property added to one field appear on every field.
        Dim fieldHashtable As Dictionary(Of String, String) = Nothing
        fieldHashtable = New Dictionary(Of String, String)
        ' Keys must match the entity's field names exactly, because lookups go by name. Every
        ' field gets an entry even when it has no custom properties, so a lookup by name can find
        ' an empty dictionary for it.
        _fieldsCustomProperties.Add("CntId", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCompanyNameEn", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCompanyNameAr", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrExpenseAccountId", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrAccountNoWithVendor", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrContactName", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrContactTitle", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrAddress", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCounty", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCity", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrState", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrZip", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCountry", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrPhone", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrFax", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrEmail", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("MemWebSite", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrVendorType", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrVendorGroup", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrVendorRegion", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrAltContact", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrNotes", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrDirections", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrTerms", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("DblCreditLimit", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrShipVia", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrSpecialize", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrManager", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("DecOpeningBalance", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("DtmOpeningBalanceDate", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrUserName", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
        fieldHashtable = New Dictionary(Of String, String)
        _fieldsCustomProperties.Add("StrVer", fieldHashtable)
    End Sub
#End Region

#Region "Private Methods"

#Region "DesetupSync Methods"

    ''' <summary> Removes the sync logic for member _account</summary>
    ''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
    ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
        ' The index array limits the FK reset to StrAccountId, so clearing the account link leaves
        ' StrCurrencyId and every other field as they are. "Vendor" names the property on the
        ' account side that is told to let go when signalRelatedEntity is True.
        Me.PerformDesetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", VendorEntity.Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "Vendor", resetFKFields, New Integer() { CInt(VendorFieldIndex.StrAccountId) } )
		' This is cleared only after the call above, because that call needs the old instance to
		' remove the handler from it.
		_account = Nothing
    End Sub
    
    ''' <summary> setups the sync logic for member _account </summary>
    ''' <param name="relatedEntity"></param>
    Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
		' Assigning the account that is already linked does nothing. Without this check,
		' re-assigning the same instance would run DesetupSyncAccount with resetFKFields True and
		' clear StrAccountId.
		If _account IsNot relatedEntity Then
            ' The old account is unhooked first, with signalling and FK reset, so it drops its
            ' Vendor reference and loses the property handler before the new one is stored.
            ' Swapping these steps would detach the new entity instead of the old one.
            DesetupSyncAccount(True, True)
            ' CType throws if relatedEntity is neither Nothing nor an AccountEntity.
            _account = CType(relatedEntity, AccountEntity)
            Me.PerformSetupSyncRelatedEntity( _account, New PropertyChangedEventHandler( AddressOf OnAccountPropertyChanged ), "Account", VendorEntity.Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {  } )
        End If
    End Sub
    
    ''' <summary> Handles property changed events of an related entity. </summary>
    ''' <param name="sender">The sender of the event</param>
    ''' <param name="e">The event arguments</param>
    Private Sub OnAccountPropertyChanged( ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        ' No property of the linked account triggers anything yet. Add a Case here to react when a
        ' given account property changes.
        Select Case e.PropertyName
            Case Else
                Exit Select
        End Select
    End Sub


    ''' <summary> Removes the sync logic for member _currency</summary>
    ''' <param name="signalRelatedEntity">if set to true, it will call the related entity's UnsetRelatedEntity method</param>
    ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
    Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
        ' Only StrCurrencyId is reset here, so the account link is not touched when the currency
        ' changes.
        Me.PerformDesetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", VendorEntity.Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "Vendor", resetFKFields, New Integer() { CInt(VendorFieldIndex.StrCurrencyId) } )
		' As with the account, the field is cleared after the release call has used it.
		_currency = Nothing
    End Sub
    
    ''' <summary> setups the sync logic for member _currency </summary>
    ''' <param name="relatedEntity"></param>
    Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
		' This works the same way as SetupSyncAccount. Re-assigning the same currency is a no-op,
		' so StrCurrencyId is not reset.
		If _currency IsNot relatedEntity Then
            ' The old currency is released and StrCurrencyId is reset before the new link is
            ' stored.
            DesetupSyncCurrency(True, True)
            _currency = CType(relatedEntity, CurrencyEntity)
            Me.PerformSetupSyncRelatedEntity( _currency, New PropertyChangedEventHandler( AddressOf OnCurrencyPropertyChanged ), "Currency", VendorEntity.Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {  } )
        End If
    End Sub
    
    ''' <summary> Handles property changed events of an related entity. </summary>
    ''' <param name="sender">The sender of the event</param>
    ''' <param name="e">The event arguments</param>
    Private Sub OnCurrencyPropertyChanged( ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        ' No property of the linked currency triggers anything yet.
        Select Case e.PropertyName
            Case Else
                Exit Select
        End Select
    End Sub


#End Region


    ''' <summary> Retrieves the entity using a constructor which is specifically meant to be used for entity prefetch paths, when the entity is of the type 'Vendor'. This constructor
    ''' is used by the DataAccessAdapter when it's executing a prefetch path and has to materialize entities of the type Vendor </summary>
    ''' <param name="strVendorId">PK value for Vendor which data should be fetched into this Vendor object</param>
    ''' <param name="prefetchPathToUse">Prefetch path to use</param>
    ''' <param name="contextToUse">Context to use for retrieval</param>
    ''' <param name="excludedIncludedFields">The ExcludedIncludedFields object to use for this entity fetch.</param>
    Private Function Fetch( ByVal strVendorId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
        ' Data is retrieved from the DB using the passed in prefetch path, context and excludedIncludedFields object.
        Try
            ' OnFetch runs before the DAO is created and before the key is written, so an override
            ' sees the entity as it was before the fetch.
            OnFetch()
			Dim dao As IDao = CreateDAOInstance()
            ' Field 1 receives the vendor code before the fetch because FetchExisting reads the
            ' key from this entity's own fields, not from a parameter. The value is forced
            ' straight in, not set through the normal property path. If the field order ever
            ' changes, this index must change with it.
            DirectCast(Me.Fields(1), IEntityFieldCore).ForcedCurrentValueWrite( strVendorId )
            ' Passing Me.Transaction makes the read join the transaction this entity is already
            ' in, if any, so it can see uncommitted rows written in that transaction.
            dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
            ' A code that matches no row does not throw. The state then stays other than Fetched
            ' and the caller gets False, so callers must check the result.
            Return (Me.Fields.State = EntityState.Fetched)
        Finally
            ' This sits in Finally so that OnFetchComplete runs even when the DAO throws, which
            ' keeps it paired with the OnFetch call above.
            OnFetchComplete()
        End Try
    End Function

#End Region

#Region "Custom Methods"

    ''' <summary> Creates a new instance of the DAO class for the Type of this instance</summary>
	''' <returns>A new DAO instance</returns>
	Protected Overrides Function CreateDAOInstance() As IDao
	    ' Fetch relies on this returning a DAO bound to Vendor. Returning another DAO would read
	    ' the wrong table into these fields.
	    Return DAOFactory.CreateVendorDAO()
	End Function
	
	''' <summary> Creates a new instance of the EntityFactory related to the type of this instance </summary>
	''' <returns>A new EntityFactory instance</returns>
    Protected Overrides Function CreateEntityFactory() As IEntityFactory
        ' The factory decides which concrete entity class is built when Vendor rows are
        ' materialized.
        Return New VendorEntityFactory()
    End Function
	
#End Region

#Region "Class Property Declarations"

    ''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
    Public Shared ReadOnly Property Relations() As VendorRelations
        Get
            ' A new VendorRelations is built on every access, so nothing set on one result carries
            ' over to the next call.
            Return New VendorRelations()
        End Get
    End Property

    ''' <summary> The custom properties for the type of this entity instance.</summary>
    Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
        Get
            Return _customProperties
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Asset'</summary>
    Public Shared ReadOnly Property PrefetchPathAsset() As IPrefetchPathElement
        Get
            ' GetRelationsForField must return at least one relation for "Asset", or the (0) index
            ' throws. The first entry is used as the one-to-many link from Vendor.
            Return New PrefetchPathElement(New AssetCollection(), CType(GetRelationsForField("Asset")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.AssetEntity), 0, Nothing, Nothing, Nothing, "Asset", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetPurchase'</summary>
    Public Shared ReadOnly Property PrefetchPathAssetPurchase() As IPrefetchPathElement
        Get
            ' The third argument is the same in every path of this class, while the fourth changes
            ' with the target collection. Keep that pattern when adding a path.
            Return New PrefetchPathElement(New AssetPurchaseCollection(), CType(GetRelationsForField("AssetPurchase")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.AssetPurchaseEntity), 0, Nothing, Nothing, Nothing, "AssetPurchase", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Purchase'</summary>
    Public Shared ReadOnly Property PrefetchPathPurchase() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New PurchaseCollection(), CType(GetRelationsForField("Purchase")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseEntity), 0, Nothing, Nothing, Nothing, "Purchase", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseCost'</summary>
    Public Shared ReadOnly Property PrefetchPathPurchaseCost() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New PurchaseCostCollection(), CType(GetRelationsForField("PurchaseCost")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseCostEntity), 0, Nothing, Nothing, Nothing, "PurchaseCost", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseOrder'</summary>
    Public Shared ReadOnly Property PrefetchPathPurchaseOrder() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New PurchaseOrderCollection(), CType(GetRelationsForField("PurchaseOrder")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseOrderEntity), 0, Nothing, Nothing, Nothing, "PurchaseOrder", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'PurchaseReturn'</summary>
    Public Shared ReadOnly Property PrefetchPathPurchaseReturn() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New PurchaseReturnCollection(), CType(GetRelationsForField("PurchaseReturn")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.PurchaseReturnEntity), 0, Nothing, Nothing, Nothing, "PurchaseReturn", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'RequestForProposal'</summary>
    Public Shared ReadOnly Property PrefetchPathRequestForProposal() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New RequestForProposalCollection(), CType(GetRelationsForField("RequestForProposal")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.RequestForProposalEntity), 0, Nothing, Nothing, Nothing, "RequestForProposal", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'ServicePurchase'</summary>
    Public Shared ReadOnly Property PrefetchPathServicePurchase() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New ServicePurchaseCollection(), CType(GetRelationsForField("ServicePurchase")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.ServicePurchaseEntity), 0, Nothing, Nothing, Nothing, "ServicePurchase", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorCreditMemo'</summary>
    Public Shared ReadOnly Property PrefetchPathVendorCreditMemo() As IPrefetchPathElement
        Get
            ' Credit memos, debit memos and both voucher kinds each have their own path. To load
            ' several of them, add each element to the prefetch path.
            Return New PrefetchPathElement(New VendorCreditMemoCollection(), CType(GetRelationsForField("VendorCreditMemo")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.VendorCreditMemoEntity), 0, Nothing, Nothing, Nothing, "VendorCreditMemo", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorDebitMemo'</summary>
    Public Shared ReadOnly Property PrefetchPathVendorDebitMemo() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New VendorDebitMemoCollection(), CType(GetRelationsForField("VendorDebitMemo")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.VendorDebitMemoEntity), 0, Nothing, Nothing, Nothing, "VendorDebitMemo", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorPaymentVoucher'</summary>
    Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New VendorPaymentVoucherCollection(), CType(GetRelationsForField("VendorPaymentVoucher")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.VendorPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorPaymentVoucher", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'VendorReceiptVoucher'</summary>
    Public Shared ReadOnly Property PrefetchPathVendorReceiptVoucher() As IPrefetchPathElement
        Get
            Return New PrefetchPathElement(New VendorReceiptVoucherCollection(), CType(GetRelationsForField("VendorReceiptVoucher")(0), IEntityRelation), CInt(EntityType.VendorEntity), CInt(EntityType.VendorReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorReceiptVoucher", RelationType.OneToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via VendorPaymentVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
        Get
            ' Like all many-to-many paths here, this one joins through an intermediate entity. The
            ' alias set on the next line applies only to the relation fetched on this line.
            Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrVendorId
            ' The vendor side keeps no alias, and the voucher side is aliased. The alias string
            ' must stay consistent across every path that goes through VendorPaymentVoucher.
            intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
            Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"), "AccountChequeCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetStatus' via Asset</summary>
    Public Shared ReadOnly Property PrefetchPathAssetStatusCollectionViaAsset() As IPrefetchPathElement
        Get
            ' AssetStatus and AssetType both route through Asset and use the same Asset_ alias.
            Dim intermediateRelation As IEntityRelation = Relations.AssetEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "Asset_")
            Return New PrefetchPathElement(New AssetStatusCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.AssetStatusEntity), 0, Nothing, Nothing, GetRelationsForField("AssetStatusCollectionViaAsset"), "AssetStatusCollectionViaAsset", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AssetType' via Asset</summary>
    Public Shared ReadOnly Property PrefetchPathAssetTypeCollectionViaAsset() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.AssetEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "Asset_")
            Return New PrefetchPathElement(New AssetTypeCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.AssetTypeEntity), 0, Nothing, Nothing, GetRelationsForField("AssetTypeCollectionViaAsset"), "AssetTypeCollectionViaAsset", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via VendorReceiptVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
            ' Two paths reach BankCollection, one through receipt vouchers and one through payment
            ' vouchers. They pass the same fourth argument, BankEntity, because that value
            ' follows the target collection and not the route. Only the name and the joined
            ' relations tell them apart.
            Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"), "BankCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via VendorPaymentVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
            Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"), "BankCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via VendorPaymentVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
            ' The same rule applies here: both BankAccount paths pass BankAccountEntity and
            ' differ only by voucher route and name.
            Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorPaymentVoucher"), "BankAccountCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via VendorReceiptVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
            Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaVendorReceiptVoucher"), "BankAccountCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' via VendorReceiptVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
            ' Both CashAccount paths pass CashAccountEntity. The receipt and payment routes are
            ' told apart by name alone.
            Return New PrefetchPathElement(New CashAccountCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorReceiptVoucher"), "CashAccountCollectionViaVendorReceiptVoucher", RelationType.ManyToMany)
        End Get
    End Property

    ''' <summary> Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CashAccount' via VendorPaymentVoucher</summary>
    Public Shared ReadOnly Property PrefetchPathCashAccountCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
        Get
            Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrVendorId
            intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
            Return New PrefetchPathElement(New CashAccountCollection(), intermediateRelation, CInt(EntityType.VendorEntity), CInt(EntityType.CashAccountEntity), 0, Nothing, Nothing, GetRelationsForField("CashAccountCollectionViaVendorPaymentVoucher"), "CashAccountCollectionViaVendorPaymentVoucher", RelationType.ManyToMany)
        End Get
    End Property

#End Region

End Class
End Namespace
