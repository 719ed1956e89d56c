' Gives the rest of the program one Entity Framework context over the tax database. It exposes
' entity sets for filers, recipients, preparers, per-form data, lookup tables, logs, settings and
' view-backed rows, plus wrappers that run stored procedures through function imports by name. The
' model is not built from the classes. It is loaded from the mapping metadata named by the
' configured connection string, and the throwing OnModelCreating enforces that. Work done through
' the sets is tracked by one context instance until SaveChanges, while each procedure wrapper runs
' at once through the underlying ObjectContext. The context is disposed when the unit of work
' ends.
Imports System
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects

''' <summary>
''' Inheriting DbContext supplies change tracking, SaveChanges and disposal. The members below add
''' typed sets and procedure calls on top of that base.
''' </summary>
Public Class TaxSoftwareDataEntities
    Inherits DbContext

    ''' <summary>
    ''' Parameterless, so callers and designer tools can create a context without passing any
    ''' connection details.
    ''' </summary>
    Public Sub New()
        ' The "name=" prefix makes Entity Framework look up an entry with this name in the
        ' configuration's connectionStrings section, and fail if none exists, instead of treating
        ' the text as a database name. That entry has to carry the model metadata, or the override
        ' below is reached.
        MyBase.New("name=TaxSoftwareDataEntities")
    End Sub

    ''' <summary>
    ''' Entity Framework calls this only when it must infer the model from the classes, which
    ''' happens when the connection string carries no model metadata.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing turns a misconfigured connection into an immediate error instead of a guessed
        ' schema. Fluent configuration added here would never run while the metadata-based
        ' connection is in use.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' The DbContext base constructor assigns every DbSet property that has a public setter, so
    ''' none is Nothing after construction. Overridable lets a test double replace a set, and
    ''' queries built on a set reach the database only when enumerated.
    ''' </summary>
    Public Overridable Property BusinessEntities() As DbSet(Of BusinessEntity)
    Public Overridable Property BusinessEntityNotes() As DbSet(Of BusinessEntityNote)
    ''' <summary>
    ''' Entities added to this set are written only when SaveChanges is called on the same context
    ''' instance that tracked them.
    ''' </summary>
    Public Overridable Property ErrorExcels() As DbSet(Of ErrorExcel)
    ''' <summary>
    ''' Loading a filer through two different context instances yields two separate objects, and
    ''' edits to one are invisible to the other until saved and reloaded.
    ''' </summary>
    Public Overridable Property Filers() As DbSet(Of Filer)
    ''' <summary>
    ''' Each form type has its own set and entity type. Supporting another form therefore needs both
    ''' a model entity and a property like these, because a set alone has nothing to map to.
    ''' </summary>
    Public Overridable Property IrsFormData1096() As DbSet(Of IrsFormData1096)
    Public Overridable Property IrsFormData1098() As DbSet(Of IrsFormData1098)
    Public Overridable Property IrsFormData1099Misc() As DbSet(Of IrsFormData1099Misc)
    Public Overridable Property IrsFormDataW2() As DbSet(Of IrsFormDataW2)
    ''' <summary>
    ''' The lkup sets are queried like the others and their rows are tracked by default; read-only
    ''' lookups can use AsNoTracking to skip the tracking cost.
    ''' </summary>
    Public Overridable Property lkupCountries() As DbSet(Of lkupCountry)
    Public Overridable Property lkupEinValidPrefixes() As DbSet(Of lkupEinValidPrefix)
    Public Overridable Property lkupIrsForms() As DbSet(Of lkupIrsForm)
    Public Overridable Property lkupStateOrProvinces() As DbSet(Of lkupStateOrProvince)
    Public Overridable Property lkupTaxForms() As DbSet(Of lkupTaxForm)
    ''' <summary>
    ''' Log rows are added through this set like any other entity; nothing in this file writes them
    ''' automatically.
    ''' </summary>
    Public Overridable Property LogEFiles() As DbSet(Of LogEFile)
    Public Overridable Property Preparers() As DbSet(Of Preparer)
    Public Overridable Property Recipients() As DbSet(Of Recipient)
    ''' <summary>
    ''' A setting already loaded by this context is not refreshed by a later query in the same
    ''' instance, because the tracked object wins over the fetched row.
    ''' </summary>
    Public Overridable Property Settings() As DbSet(Of Setting)
    Public Overridable Property SoftwareProductKeys() As DbSet(Of SoftwareProductKey)
    ''' <summary>
    ''' Declared apart from the other form sets but works the same way: a plain tracked set mapped
    ''' to its own entity type.
    ''' </summary>
    Public Overridable Property IrsFormData1098t() As DbSet(Of IrsFormData1098t)
    ''' <summary>
    ''' The vw-prefixed types are queried like tables. As with any entity type, rows sharing key
    ''' values are materialized as one tracked object, so a view whose key columns are not unique
    ''' repeats the first matching row.
    ''' </summary>
    Public Overridable Property vw_IrsForm1098Totals() As DbSet(Of vw_IrsForm1098Totals)
    Public Overridable Property vw_IrsForm1098tTotals() As DbSet(Of vw_IrsForm1098tTotals)
    Public Overridable Property vw_IrsForm1099miscTotals() As DbSet(Of vw_IrsForm1099miscTotals)
    Public Overridable Property vw_IrsFormW2Totals() As DbSet(Of vw_IrsFormW2Totals)
    Public Overridable Property vwExcelErrors() As DbSet(Of vwExcelError)
    Public Overridable Property vwFilers() As DbSet(Of vwFiler)
    Public Overridable Property vwRecipients() As DbSet(Of vwRecipient)
    ''' <summary>
    ''' These per-recipient-per-filer sets follow the same rules as the other view-backed sets;
    ''' their names are kept exactly as the model declares them.
    ''' </summary>
    Public Overridable Property vwTEMP_IrsForm1098PerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1098PerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1098tPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1098tPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099miscPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099miscPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsFormW2PerRecipientPerFiler() As DbSet(Of vwTEMP_IrsFormW2PerRecipientPerFiler)
    ''' <summary>
    ''' More form sets; each maps to its own entity type, so queries on one never return rows of
    ''' another form.
    ''' </summary>
    Public Overridable Property IrsFormData1099b() As DbSet(Of IrsFormData1099b)
    Public Overridable Property IrsFormData1099c() As DbSet(Of IrsFormData1099c)
    Public Overridable Property IrsFormData1099Div() As DbSet(Of IrsFormData1099Div)
    Public Overridable Property IrsFormData1099Int() As DbSet(Of IrsFormData1099Int)
    Public Overridable Property IrsFormData1099R() As DbSet(Of IrsFormData1099R)
    Public Overridable Property IrsFormData1099S() As DbSet(Of IrsFormData1099S)
    Public Overridable Property vw_IrsForm1099bTotals() As DbSet(Of vw_IrsForm1099bTotals)
    Public Overridable Property vw_IrsForm1099cTotals() As DbSet(Of vw_IrsForm1099cTotals)
    Public Overridable Property vw_IrsForm1099DivTotals() As DbSet(Of vw_IrsForm1099DivTotals)
    Public Overridable Property vw_IrsForm1099IntTotals() As DbSet(Of vw_IrsForm1099IntTotals)
    Public Overridable Property vw_IrsForm1099rTotals() As DbSet(Of vw_IrsForm1099rTotals)
    Public Overridable Property vw_IrsForm1099sTotals() As DbSet(Of vw_IrsForm1099sTotals)
    Public Overridable Property vwTEMP_IrsForm1099bPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099bPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099cPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099cPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099divPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099divPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099intPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099intPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099rPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099rPerRecipientPerFiler)
    Public Overridable Property vwTEMP_IrsForm1099sPerRecipientPerFiler() As DbSet(Of vwTEMP_IrsForm1099sPerRecipientPerFiler)
    ''' <summary>
    ''' Adding or removing any set here must match the model metadata, since the metadata, not this
    ''' class, defines the mapping.
    ''' </summary>
    Public Overridable Property IrsFormData5498Esa() As DbSet(Of IrsFormData5498Esa)
    Public Overridable Property IrsFormData1099A() As DbSet(Of IrsFormData1099A)
    Public Overridable Property IrsFormData1099Cap() As DbSet(Of IrsFormData1099Cap)
    Public Overridable Property FormAlignments() As DbSet(Of FormAlignment)
    ''' <summary>
    ''' Same pattern continues to the end of the list: one tracked set per entity type in the model.
    ''' </summary>
    Public Overridable Property IrsFormData1094B() As DbSet(Of IrsFormData1094B)
    Public Overridable Property IrsFormData1094C() As DbSet(Of IrsFormData1094C)
    Public Overridable Property IrsFormData1095B() As DbSet(Of IrsFormData1095B)
    Public Overridable Property IrsFormData1095C() As DbSet(Of IrsFormData1095C)
    Public Overridable Property IrsFormData1098E() As DbSet(Of IrsFormData1098E)
    Public Overridable Property IrsFormData1099G() As DbSet(Of IrsFormData1099G)
    Public Overridable Property IrsFormData1099Ltc() As DbSet(Of IrsFormData1099Ltc)
    Public Overridable Property IrsFormData1099Oid() As DbSet(Of IrsFormData1099Oid)
    Public Overridable Property IrsFormData1099Patr() As DbSet(Of IrsFormData1099Patr)
    Public Overridable Property IrsFormData1099Q() As DbSet(Of IrsFormData1099Q)
    Public Overridable Property IrsFormData1099Sa() As DbSet(Of IrsFormData1099Sa)
    Public Overridable Property IrsFormData3921() As DbSet(Of IrsFormData3921)
    Public Overridable Property IrsFormData3922() As DbSet(Of IrsFormData3922)
    Public Overridable Property IrsFormData5498() As DbSet(Of IrsFormData5498)
    Public Overridable Property IrsFormData5498Sa() As DbSet(Of IrsFormData5498Sa)
    Public Overridable Property IrsFormDataW2c() As DbSet(Of IrsFormDataW2c)
    Public Overridable Property IrsFormDataW2g() As DbSet(Of IrsFormDataW2g)
    Public Overridable Property IrsFormDataW3() As DbSet(Of IrsFormDataW3)
    Public Overridable Property IrsFormDataW3c() As DbSet(Of IrsFormDataW3c)

    ''' <summary>
    ''' Each wrapper below turns its arguments into ObjectParameters and calls ExecuteFunction with
    ''' a function import name. Each parameter name must equal the import's parameter name, because
    ''' nothing checks these strings at compile time.
    ''' </summary>
    Public Overridable Function sp_alterdiagram(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        ' A Nothing string cannot serve as a value, so the parameter is built from the type alone
        ' and the procedure receives NULL. For example, diagramname = Nothing gives a String-typed
        ' parameter with no value, while "Main" is passed as that text.
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        ' HasValue separates a supplied number from an absent one. An owner_id of 5 is passed as
        ' the Integer 5, while an empty Nullable becomes an Integer-typed parameter carrying NULL.
        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' Same rule as owner_id: version is sent as NULL of type Integer when the caller supplies
        ' no value.
        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        ' Only Nothing becomes NULL. A zero-length array is not Nothing, so it is passed as an
        ' empty binary value, which a procedure sees differently from NULL.
        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        ' The cast reaches the ObjectContext beneath the DbContext, which holds the
        ' function-import API. The non-generic ExecuteFunction returns the rows-affected count
        ' reported by the database, not the procedure's RETURN value, and that count can be -1
        ' when row counting is switched off.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_alterdiagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Same argument handling as the alter wrapper, aimed at a different function import. Argument
    ''' order matches its parameter list.
    ''' </summary>
    Public Overridable Function sp_creatediagram(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        ' As in the alter wrapper, an empty array and Nothing reach the procedure as different
        ' values.
        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        ' Runs the moment it is called, independent of SaveChanges. Pending tracked changes in
        ' this context are neither saved nor discarded by it.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_creatediagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Takes only the name and owner; either can be Nothing and is then sent as a typed NULL.
    ''' </summary>
    Public Overridable Function sp_dropdiagram(diagramname As String, owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The Integer result is again a rows-affected count, so zero does not by itself show that
        ' nothing matched.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_dropdiagram", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' The result type is declared by the model for this function import. Nothing arguments become
    ''' typed NULLs, as above.
    ''' </summary>
    Public Overridable Function sp_helpdiagramdefinition(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The ObjectResult streams rows from an open data reader and can be enumerated only once.
        ' A caller that needs the rows twice must copy them, for example with ToList, and the
        ' connection stays busy until enumeration ends or the result is disposed.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagramdefinition_Result)("sp_helpdiagramdefinition", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Same single-pass ObjectResult as the definition wrapper. Passing Nothing for either argument
    ''' sends NULL, and how a missing filter is treated is up to the procedure.
    ''' </summary>
    Public Overridable Function sp_helpdiagrams(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The generic type argument must match the import's declared result type, or
        ' materialization fails when rows are read.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagrams_Result)("sp_helpdiagrams", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Takes the current name and owner plus the replacement name, each converted to its own
    ''' ObjectParameter.
    ''' </summary>
    Public Overridable Function sp_renamediagram(diagramname As String, owner_id As Nullable(Of Integer), new_diagramname As String) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' new_diagramname follows the diagramname rule: Nothing becomes a String-typed NULL, and
        ' an empty string is sent as itself.
        Dim new_diagramnameParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        ' The three parameters are passed in the import's order and carry its parameter names.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_renamediagram", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Takes no arguments, so only the import name is passed. The string must equal the function
    ''' import name spelled exactly as here.
    ''' </summary>
    Public Overridable Function sp_upgraddiagrams() As Integer
        ' Returns the rows-affected count like the other Integer wrappers.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_upgraddiagrams")
    End Function

    ''' <summary>
    ''' The numbered wrappers from here on build parameters exactly like the unnumbered ones but
    ''' call imports whose names end in the same digit. Each targets its own import, so changing one
    ''' wrapper or its import does not affect the others.
    ''' </summary>
    Public Overridable Function sp_alterdiagram1(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        ' The name passed here ends in 1, so this call reaches the import named that way, not the
        ' unnumbered one.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_alterdiagram1", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    Public Overridable Function sp_creatediagram1(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_creatediagram1", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Same conversion of a Nothing name or empty owner to typed NULLs as the unnumbered drop
    ''' wrapper.
    ''' </summary>
    Public Overridable Function sp_dropdiagram1(diagramname As String, owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_dropdiagram1", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Returns its own result type, separate from the unnumbered one. Results from the two wrappers
    ''' are not interchangeable even if their columns look alike.
    ''' </summary>
    Public Overridable Function sp_helpdiagramdefinition1(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition1_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagramdefinition1_Result)("sp_helpdiagramdefinition1", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Also a single-pass ObjectResult with its own result type; copy the rows before enumerating
    ''' them again.
    ''' </summary>
    Public Overridable Function sp_helpdiagrams1(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams1_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagrams1_Result)("sp_helpdiagrams1", diagramnameParameter, owner_idParameter)
    End Function

    Public Overridable Function sp_renamediagram1(diagramname As String, owner_id As Nullable(Of Integer), new_diagramname As String) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim new_diagramnameParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_renamediagram1", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Parameterless; only the import name distinguishes this call from its unnumbered and other
    ''' numbered counterparts.
    ''' </summary>
    Public Overridable Function sp_upgraddiagrams1() As Integer
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_upgraddiagrams1")
    End Function

    ''' <summary>
    ''' The wrappers ending in 2 repeat the same parameter handling against imports whose names end
    ''' in 2.
    ''' </summary>
    Public Overridable Function sp_alterdiagram2(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_alterdiagram2", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    Public Overridable Function sp_creatediagram2(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_creatediagram2", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    Public Overridable Function sp_dropdiagram2(diagramname As String, owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_dropdiagram2", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Uses the result type declared for the import ending in 2, again distinct from the other
    ''' definition wrappers.
    ''' </summary>
    Public Overridable Function sp_helpdiagramdefinition2(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition2_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagramdefinition2_Result)("sp_helpdiagramdefinition2", diagramnameParameter, owner_idParameter)
    End Function

    Public Overridable Function sp_helpdiagrams2(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams2_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagrams2_Result)("sp_helpdiagrams2", diagramnameParameter, owner_idParameter)
    End Function

    Public Overridable Function sp_renamediagram2(diagramname As String, owner_id As Nullable(Of Integer), new_diagramname As String) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim new_diagramnameParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_renamediagram2", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Parameterless call to the import ending in 2; returns a rows-affected count.
    ''' </summary>
    Public Overridable Function sp_upgraddiagrams2() As Integer
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_upgraddiagrams2")
    End Function

    ''' <summary>
    ''' The wrappers ending in 3 repeat the same pattern once more against imports whose names end
    ''' in 3.
    ''' </summary>
    Public Overridable Function sp_alterdiagram3(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_alterdiagram3", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    Public Overridable Function sp_creatediagram3(diagramname As String, owner_id As Nullable(Of Integer), version As Nullable(Of Integer), definition As Byte()) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        Dim definitionParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_creatediagram3", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    Public Overridable Function sp_dropdiagram3(diagramname As String, owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_dropdiagram3", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Returns a single-pass ObjectResult of the result type declared for the import ending in 3.
    ''' </summary>
    Public Overridable Function sp_helpdiagramdefinition3(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition3_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagramdefinition3_Result)("sp_helpdiagramdefinition3", diagramnameParameter, owner_idParameter)
    End Function

    Public Overridable Function sp_helpdiagrams3(diagramname As String, owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams3_Result)
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction(Of sp_helpdiagrams3_Result)("sp_helpdiagrams3", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Nothing for either name, or an empty owner, reaches the procedure as a typed NULL.
    ''' </summary>
    Public Overridable Function sp_renamediagram3(diagramname As String, owner_id As Nullable(Of Integer), new_diagramname As String) As Integer
        Dim diagramnameParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim new_diagramnameParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_renamediagram3", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Last parameterless wrapper; the name must equal the import ending in 3 exactly.
    ''' </summary>
    Public Overridable Function sp_upgraddiagrams3() As Integer
        ' Like every wrapper in this class, it runs immediately on the context's connection,
        ' outside change tracking.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("sp_upgraddiagrams3")
    End Function

End Class
