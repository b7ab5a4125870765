// Stands in for Microsoft SQL Server: turns the T-SQL that the programs send (parsed by ScriptDom) into SQLite SQL,
// typing every expression from the declared column types so that SQL Server's implicit conversions (day-first
// date strings, 'True'/'False' bits, quoted numbers) and its case-insensitive comparisons are kept.
// What it does not know is refused with an error that names it.
using System.Globalization;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

/// <summary>
/// Translates one parsed T-SQL statement at a time. Traducir dispatches on the statement kind and
/// returns a Plan holding one or more SQLite statements, the typed result columns of a SELECT, and
/// flags for a schema change or a row count. Expressions are built bottom-up as Ex values that
/// carry SQLite text and a SQL Server type. Comparisons, assignments and inserts bring both sides
/// to the type of higher precedence through Convertir. Column names are resolved through a chain of
/// Ambito scopes, innermost first, so a subquery can see its outer sources.
/// </summary>
public sealed class Plan
{
    public List<string> Sql = new();
    public List<(string Nombre, Tipo Tipo)> Columnas;
    public bool CambiaEsquema;
    public bool Cuenta;
    public int Comando = 0xC1; // TDS: 0xC3 INSERT, 0xC4 DELETE, 0xC5 UPDATE
}

/// <summary>A translated expression: its SQLite text and its SQL Server type.</summary>
sealed class Ex
{
    public string S;
    public Tipo T = Tipo.Desconocido;
    public string Lit;      // the value of a string literal
    public decimal? Num;    // the value of a number literal
    public bool Nulo;
    public bool Ai;         // an accent-insensitive collation (COLLATE ..._CI_AI)
    public string Nombre;   // the column's name, for result columns
}

sealed class Fuente
{
    public string Alias;
    public List<(string Nombre, Tipo Tipo)> Cols;
}

sealed class Ambito
{
    public List<Fuente> Fuentes = new();
    public Ambito Padre;
}

public sealed class Traductor
{
    readonly Base b;
    readonly Dictionary<string, Parametro> pars;
    readonly SesionTds sesion;
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static readonly StringComparison CI = StringComparison.OrdinalIgnoreCase;

    public Traductor(Base b, Dictionary<string, Parametro> pars, SesionTds s) { this.b = b; this.pars = pars; sesion = s; }

    static string Q(string n) => "\"" + n.Replace("\"", "\"\"") + "\"";
    static string L(string s) => "'" + s.Replace("'", "''") + "'";
    public static string NombreParametro(string n) => n.StartsWith("@") ? n : "@" + n;

    static string Texto(TSqlFragment f)
    {
        if (f?.ScriptTokenStream == null) return f?.GetType().Name ?? "";
        var sb = new System.Text.StringBuilder();
        for (int i = f.FirstTokenIndex; i <= f.LastTokenIndex && i >= 0; i++) sb.Append(f.ScriptTokenStream[i].Text);
        var t = sb.ToString();
        return t.Length > 120 ? t.Substring(0, 120) + "..." : t;
    }

    static ErrorSql NoSoportado(TSqlFragment f, string que = null) =>
        new(50000, $"The SQL Server stand-in does not support {que ?? f.GetType().Name}: {Texto(f)}");

    // ---------------------------------------------------------------- statements
    public Plan Traducir(TSqlStatement st)
    {
        var p = new Plan();
        switch (st)
        {
            case SelectStatement sel:
                if (sel.Into != null) throw NoSoportado(sel, "SELECT ... INTO");
                if (sel.WithCtesAndXmlNamespaces != null) throw NoSoportado(sel, "WITH (common table expressions)");
                if (sel.ComputeClauses?.Count > 0) throw NoSoportado(sel, "COMPUTE");
                var (sql, cols) = Consulta(sel.QueryExpression, null);
                p.Sql.Add(sql);
                p.Columnas = cols;
                return p;
            case InsertStatement ins: p.Sql.Add(Insertar(ins)); p.Cuenta = true; p.Comando = 0xC3; return p;
            case UpdateStatement upd: p.Sql.Add(Actualizar(upd)); p.Cuenta = true; p.Comando = 0xC5; return p;
            case DeleteStatement del: p.Sql.Add(Borrar(del)); p.Cuenta = true; p.Comando = 0xC4; return p;
            // TRUNCATE becomes a plain DELETE, so the AUTOINCREMENT counter is not reset and new
            // rows keep numbering after the deleted ones; SQL Server's TRUNCATE TABLE restarts an
            // identity at its seed.
            case TruncateTableStatement tr: p.Sql.Add("DELETE FROM " + Q(TablaDe(tr.TableName).Nombre)); return p;
            case CreateTableStatement ct: p.Sql.Add(CrearTabla(ct)); p.CambiaEsquema = true; return p;
            case AlterTableAddTableElementStatement ad: p.Sql.AddRange(Anadir(ad)); p.CambiaEsquema = true; return p;
            case AlterTableDropTableElementStatement dr: p.Sql.AddRange(Quitar(dr)); p.CambiaEsquema = true; return p;
            case AlterTableAlterColumnStatement ac: p.Sql.AddRange(CambiarColumna(ac)); p.CambiaEsquema = true; return p;
            case AlterTableConstraintModificationStatement: return p; // CHECK / NOCHECK CONSTRAINT: constraints are not enforced here
            case DropTableStatement dt:
                foreach (var o in dt.Objects)
                {
                    var t = b.Tabla(o.BaseIdentifier.Value);
                    if (t == null)
                    {
                        if (dt.IsIfExists) continue;
                        throw new ErrorSql(3701, $"Cannot drop the table '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.");
                    }
                    p.Sql.Add("DROP TABLE " + Q(t.Nombre));
                }
                p.CambiaEsquema = true;
                return p;
            case CreateIndexStatement ci:
                {
                    var t = TablaDe(ci.OnName);
                    var lista = ci.Columns.Select(c => Q(ColumnaDe(t, c.Column).Nombre) + (c.SortOrder == SortOrder.Descending ? " DESC" : ""));
                    p.Sql.Add($"CREATE {(ci.Unique ? "UNIQUE " : "")}INDEX {Q(t.Nombre + "_" + ci.Name.Value)} ON {Q(t.Nombre)} ({string.Join(", ", lista)})");
                    p.CambiaEsquema = true;
                    return p;
                }
            case DropIndexStatement di:
                foreach (var c in di.DropIndexClauses)
                {
                    if (c is DropIndexClause d) p.Sql.Add($"DROP INDEX {(di.IsIfExists ? "IF EXISTS " : "")}{Q(d.Object.BaseIdentifier.Value + "_" + d.Index.Value)}");
                    else if (c is BackwardsCompatibleDropIndexClause v) p.Sql.Add($"DROP INDEX {Q(v.Index.BaseIdentifier.Value + "_" + v.Index.ChildIdentifier.Value)}");
                }
                p.CambiaEsquema = true;
                return p;
            default:
                throw NoSoportado(st);
        }
    }

    Tabla TablaDe(SchemaObjectName n)
    {
        if (n.DatabaseIdentifier != null && !n.DatabaseIdentifier.Value.Equals(b.Nombre, CI))
            throw NoSoportado(n, "a reference to another database");
        return b.Tabla(n.BaseIdentifier.Value) ?? throw new ErrorSql(208, $"Invalid object name '{n.BaseIdentifier.Value}'.");
    }

    static Columna ColumnaDe(Tabla t, ColumnReferenceExpression c)
    {
        string n = c.MultiPartIdentifier.Identifiers.Last().Value;
        return t.Buscar(n) ?? throw new ErrorSql(207, $"Invalid column name '{n}'.");
    }

    Tabla Destino(TableReference tr)
    {
        if (tr is NamedTableReference nt) return TablaDe(nt.SchemaObject);
        throw NoSoportado(tr, "this target");
    }

    string Insertar(InsertStatement ins)
    {
        var spec = ins.InsertSpecification;
        if (spec.OutputClause != null || spec.OutputIntoClause != null) throw NoSoportado(spec.OutputClause, "OUTPUT");
        if (ins.WithCtesAndXmlNamespaces != null) throw NoSoportado(ins, "WITH (common table expressions)");
        var t = Destino(spec.Target);
        var cols = spec.Columns.Count > 0 ? spec.Columns.Select(c => ColumnaDe(t, c)).ToList() : t.Columnas.Where(c => !c.Identidad).ToList();
        if (cols.Find(c => c.Identidad) != null)
            throw new ErrorSql(544, $"Cannot insert explicit value for identity column in table '{t.Nombre}' when IDENTITY_INSERT is set to OFF.");
        string cab = "INSERT INTO " + Q(t.Nombre) + " (" + string.Join(", ", cols.Select(c => Q(c.Nombre))) + ") ";
        switch (spec.InsertSource)
        {
            case ValuesInsertSource v:
                if (v.IsDefaultValues) return "INSERT INTO " + Q(t.Nombre) + " DEFAULT VALUES";
                var filas = new List<string>();
                foreach (var rv in v.RowValues)
                {
                    if (rv.ColumnValues.Count != cols.Count)
                        throw new ErrorSql(rv.ColumnValues.Count > cols.Count ? 110 : 109, rv.ColumnValues.Count > cols.Count
                            ? "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement."
                            : "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.");
                    var vals = new List<string>();
                    for (int i = 0; i < cols.Count; i++)
                        vals.Add(Convertir(Expr(rv.ColumnValues[i], new Ambito()), cols[i].Tipo));
                    filas.Add("(" + string.Join(", ", vals) + ")");
                }
                return cab + "VALUES " + string.Join(", ", filas);
            case SelectInsertSource s:
                {
                    var (q, qc) = Consulta(s.Select, null);
                    if (qc.Count != cols.Count)
                        throw new ErrorSql(120, "The select list for the INSERT statement contains a different number of items than the insert list.");
                    var nombres = Enumerable.Range(0, qc.Count).Select(i => "c" + i);
                    var vals = qc.Select((c, i) => Convertir(new Ex { S = "q.c" + i, T = c.Tipo }, cols[i].Tipo));
                    return $"WITH q({string.Join(", ", nombres)}) AS ({q}) {cab}SELECT {string.Join(", ", vals)} FROM q";
                }
            default:
                throw NoSoportado(spec.InsertSource);
        }
    }

    string Actualizar(UpdateStatement upd)
    {
        var spec = upd.UpdateSpecification;
        if (spec.FromClause != null) throw NoSoportado(spec.FromClause, "UPDATE ... FROM");
        if (spec.TopRowFilter != null) throw NoSoportado(spec.TopRowFilter, "UPDATE TOP");
        if (spec.OutputClause != null) throw NoSoportado(spec.OutputClause, "OUTPUT");
        var t = Destino(spec.Target);
        var a = AmbitoDe(t);
        var sets = new List<string>();
        foreach (var sc in spec.SetClauses)
        {
            if (sc is not AssignmentSetClause asc || asc.Column == null || asc.AssignmentKind != AssignmentKind.Equals) throw NoSoportado(sc, "this SET clause");
            var col = ColumnaDe(t, asc.Column);
            sets.Add(Q(col.Nombre) + " = " + Convertir(Expr(asc.NewValue, a), col.Tipo));
        }
        return "UPDATE " + Q(t.Nombre) + " SET " + string.Join(", ", sets) + Donde(spec.WhereClause, a);
    }

    string Borrar(DeleteStatement del)
    {
        var spec = del.DeleteSpecification;
        if (spec.FromClause != null) throw NoSoportado(spec.FromClause, "DELETE ... FROM ... (a join)");
        if (spec.TopRowFilter != null) throw NoSoportado(spec.TopRowFilter, "DELETE TOP");
        if (spec.OutputClause != null) throw NoSoportado(spec.OutputClause, "OUTPUT");
        var t = Destino(spec.Target);
        return "DELETE FROM " + Q(t.Nombre) + Donde(spec.WhereClause, AmbitoDe(t));
    }

    static Ambito AmbitoDe(Tabla t)
    {
        var a = new Ambito();
        a.Fuentes.Add(new Fuente { Alias = t.Nombre, Cols = t.Columnas.Select(c => (c.Nombre, c.Tipo)).ToList() });
        return a;
    }

    string Donde(WhereClause w, Ambito a)
    {
        if (w == null) return "";
        if (w.Cursor != null) throw NoSoportado(w, "WHERE CURRENT OF");
        return " WHERE " + Condicion(w.SearchCondition, a);
    }

    // ---------------------------------------------------------------- DDL
    static string Declarado(DataTypeReference dt)
    {
        switch (dt)
        {
            case SqlDataTypeReference s:
                {
                    string n = s.SqlDataTypeOption.ToString().ToLowerInvariant();
                    if (s.Parameters.Count == 0) return n;
                    return n + "(" + string.Join(",", s.Parameters.Select(p => p is MaxLiteral ? "max" : p.Value)) + ")";
                }
            case UserDataTypeReference u:
                return u.Name.BaseIdentifier.Value.ToLowerInvariant() + (u.Parameters.Count > 0 ? "(" + string.Join(",", u.Parameters.Select(p => p is MaxLiteral ? "max" : p.Value)) + ")" : "");
            case XmlDataTypeReference: return "xml";
            default: throw NoSoportado(dt, "this data type");
        }
    }

    string DefColumna(ColumnDefinition cd, bool enAlter)
    {
        if (cd.ComputedColumnExpression != null) throw NoSoportado(cd, "computed columns");
        string nombre = Q(cd.ColumnIdentifier.Value);
        if (cd.IdentityOptions != null)
        {
            if (enAlter) throw NoSoportado(cd, "adding an IDENTITY column");
            // The seed and increment in IdentityOptions are never read, so numbering starts at 1
            // and steps by 1 whatever is declared. The declared type becomes INTEGER, and the
            // column becomes the primary key, which SQL Server does not do for an IDENTITY column
            // by itself.
            return nombre + " INTEGER PRIMARY KEY AUTOINCREMENT";
        }
        string decl = Declarado(cd.DataType);
        var t = Tipo.Desde(decl);
        // SQLite takes only numbers as a type's size: (max) is kept as (-1), as sys.columns shows it.
        var sb = new System.Text.StringBuilder(nombre + " " + decl.Replace("(max)", "(-1)"));
        // Every text column gets a case-insensitive collation, and only an _AI in the declared
        // collation changes it to CIAI. A case-sensitive (_CS) SQL Server collation therefore
        // still compares and sorts ignoring case here.
        if (t.Clase == Clase.Text) sb.Append(" COLLATE " + (cd.Collation?.Value.Contains("_AI", CI) == true ? "CIAI" : "CI"));
        bool noNulo = false;
        foreach (var c in cd.Constraints)
        {
            switch (c)
            {
                case NullableConstraintDefinition n: noNulo = !n.Nullable; break;
                case UniqueConstraintDefinition u:
                    if (enAlter) throw NoSoportado(cd, "adding a PRIMARY KEY or UNIQUE column");
                    sb.Append(u.IsPrimaryKey ? " PRIMARY KEY" : " UNIQUE");
                    break;
                case DefaultConstraintDefinition d: cd.DefaultConstraint ??= d; break;
                case CheckConstraintDefinition:
                case ForeignKeyConstraintDefinition:
                    break; // not enforced by this stand-in
                default: throw NoSoportado(c, "this column constraint");
            }
        }
        if (cd.DefaultConstraint != null) sb.Append(" DEFAULT " + Defecto(cd.DefaultConstraint.Expression, t));
        // An ALTER TABLE ADD of a NOT NULL column with no default adds the column as nullable. SQL
        // Server accepts that statement only when the table has no rows.
        if (noNulo && !(enAlter && cd.DefaultConstraint == null)) sb.Append(" NOT NULL");
        return sb.ToString();
    }

    string Defecto(ScalarExpression e, Tipo t)
    {
        while (e is ParenthesisExpression p) e = p.Expression;
        // Any parameterless call is taken as the current time. A DEFAULT of CURRENT_USER,
        // SESSION_USER, SYSTEM_USER or USER therefore stores a timestamp here, where SQL Server
        // stores a user name.
        if (e is FunctionCall f && f.FunctionName.Value.Equals("getdate", CI) || e is ParameterlessCall)
            return "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))";
        if (e is Literal || e is UnaryExpression { Expression: Literal })
            return "(" + Convertir(Expr(e, new Ambito()), t) + ")";
        throw NoSoportado(e, "this DEFAULT");
    }

    string CrearTabla(CreateTableStatement ct)
    {
        string nombre = ct.SchemaObjectName.BaseIdentifier.Value;
        if (b.Tabla(nombre) != null) throw new ErrorSql(2714, $"There is already an object named '{nombre}' in the database.");
        if (ct.SelectStatement != null) throw NoSoportado(ct, "CREATE TABLE ... AS SELECT");
        var def = ct.Definition;
        var identidad = def.ColumnDefinitions.FirstOrDefault(c => c.IdentityOptions != null);
        var partes = def.ColumnDefinitions.Select(c => DefColumna(c, false)).ToList();
        foreach (var tc in def.TableConstraints)
        {
            switch (tc)
            {
                case UniqueConstraintDefinition u:
                    {
                        var cols = u.Columns.Select(c => c.Column.MultiPartIdentifier.Identifiers.Last().Value).ToList();
                        if (identidad != null && u.IsPrimaryKey && cols.Count == 1 && cols[0].Equals(identidad.ColumnIdentifier.Value, CI)) break;
                        // When the table has an IDENTITY column, that column is already SQLite's
                        // primary key, so any other PRIMARY KEY constraint is emitted as UNIQUE.
                        // Its columns are then not made NOT NULL, as a SQL Server primary key
                        // would make them.
                        partes.Add((u.IsPrimaryKey && identidad == null ? "PRIMARY KEY (" : "UNIQUE (") + string.Join(", ", cols.Select(Q)) + ")");
                        break;
                    }
                case CheckConstraintDefinition:
                case ForeignKeyConstraintDefinition:
                    break; // not enforced by this stand-in
                default: throw NoSoportado(tc, "this table constraint");
            }
        }
        return "CREATE TABLE " + Q(nombre) + " (" + string.Join(", ", partes) + ")";
    }

    IEnumerable<string> Anadir(AlterTableAddTableElementStatement ad)
    {
        var t = TablaDe(ad.SchemaObjectName);
        var res = new List<string>();
        foreach (var cd in ad.Definition.ColumnDefinitions)
        {
            if (t.Buscar(cd.ColumnIdentifier.Value) != null)
                throw new ErrorSql(2705, $"Column names in each table must be unique. Column name '{cd.ColumnIdentifier.Value}' in table '{t.Nombre}' is specified more than once.");
            res.Add("ALTER TABLE " + Q(t.Nombre) + " ADD COLUMN " + DefColumna(cd, true));
        }
        foreach (var tc in ad.Definition.TableConstraints)
        {
            if (tc is DefaultConstraintDefinition { Column: not null } d) res.AddRange(PonerDefecto(t, d));
            else if (tc is not (CheckConstraintDefinition or ForeignKeyConstraintDefinition)) throw NoSoportado(tc, "adding this constraint");
        }
        return res;
    }

    IEnumerable<string> Quitar(AlterTableDropTableElementStatement dr)
    {
        var t = TablaDe(dr.SchemaObjectName);
        var res = new List<string>();
        foreach (var e in dr.AlterTableDropTableElements)
        {
            if (e.TableElementType == TableElementType.Column)
            {
                var c = t.Buscar(e.Name.Value) ?? throw new ErrorSql(4924, $"ALTER TABLE DROP COLUMN failed because column '{e.Name.Value}' does not exist in table '{t.Nombre}'.");
                res.Add("ALTER TABLE " + Q(t.Nombre) + " DROP COLUMN " + Q(c.Nombre));
            }
            else if (e.TableElementType != TableElementType.Constraint && e.TableElementType != TableElementType.NotSpecified)
                throw NoSoportado(e, "dropping this element");
        }
        return res;
    }

    /// <summary>ALTER TABLE t ALTER COLUMN c type: SQLite rebuilds the table with the new column definition.</summary>
    IEnumerable<string> CambiarColumna(AlterTableAlterColumnStatement ac)
    {
        if (ac.DataType == null || ac.AlterTableAlterColumnOption is not (AlterTableAlterColumnOption.NoOptionDefined or AlterTableAlterColumnOption.Null or AlterTableAlterColumnOption.NotNull))
            throw NoSoportado(ac, "this ALTER COLUMN");
        var t = TablaDe(ac.SchemaObjectName);
        var col = t.Buscar(ac.ColumnIdentifier.Value) ?? throw new ErrorSql(4924, $"ALTER TABLE ALTER COLUMN failed because column '{ac.ColumnIdentifier.Value}' does not exist in table '{t.Nombre}'.");
        string decl = Declarado(ac.DataType);
        var tipo = Tipo.Desde(decl);
        return Reconstruir(t, col, (pk, defecto, noNulo) => Q(col.Nombre) + " " + decl
            + (tipo.Clase == Clase.Text ? " COLLATE " + (ac.Collation?.Value.Contains("_AI", CI) == true ? "CIAI" : "CI") : "")
            + pk + defecto + (ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NotNull ? " NOT NULL" : ""));
    }

    /// <summary>ALTER TABLE t ADD [CONSTRAINT x] DEFAULT v FOR c: the table is rebuilt with the default.</summary>
    IEnumerable<string> PonerDefecto(Tabla t, DefaultConstraintDefinition d)
    {
        var col = t.Buscar(d.Column.Value) ?? throw new ErrorSql(1752, $"Column '{d.Column.Value}' in table '{t.Nombre}' is invalid for creating a default constraint.");
        return Reconstruir(t, col, null, " DEFAULT " + Defecto(d.Expression, col.Tipo));
    }

    IEnumerable<string> Reconstruir(Tabla t, Columna col, Func<string, string, string, string> definicion, string nuevoDefecto = null)
    {
        string sql;
        using (var c = b.Con.CreateCommand())
        {
            c.CommandText = "SELECT sql FROM sqlite_master WHERE type='table' AND name=@n";
            c.Parameters.AddWithValue("@n", t.Nombre);
            sql = (string)c.ExecuteScalar();
        }
        int ini = sql.IndexOf('('), fin = sql.LastIndexOf(')');
        var partes = new List<string>();
        int prof = 0, desde = ini + 1;
        bool comillas = false;
        for (int i = ini + 1; i < fin; i++)
        {
            char ch = sql[i];
            if (ch == '\'') comillas = !comillas;
            else if (!comillas && ch == '(') prof++;
            else if (!comillas && ch == ')') prof--;
            else if (!comillas && ch == ',' && prof == 0) { partes.Add(sql.Substring(desde, i - desde).Trim()); desde = i + 1; }
        }
        partes.Add(sql.Substring(desde, fin - desde).Trim());
        int k = partes.FindIndex(p => p.StartsWith(Q(col.Nombre) + " ", CI));
        if (k < 0) throw new ErrorSql(50000, $"The SQL Server stand-in can't change column '{col.Nombre}' of table '{t.Nombre}'.");
        string viejo = partes[k];
        var m = System.Text.RegularExpressions.Regex.Match(viejo, @" DEFAULT \((?:[^()']|'[^']*'|\((?:[^()']|'[^']*')*\))*\)");
        string defecto = nuevoDefecto ?? (m.Success ? m.Value : "");
        string pk = viejo.Contains(" PRIMARY KEY", CI) ? " PRIMARY KEY" : "";
        bool noNulo = viejo.Contains(" NOT NULL", CI);
        if (definicion != null) partes[k] = definicion(pk, defecto, noNulo ? " NOT NULL" : "");
        else partes[k] = (m.Success ? viejo.Remove(m.Index, m.Length) : viejo) + defecto;
        string nueva = Q(t.Nombre + "__nueva");
        string lista = string.Join(", ", t.Columnas.Select(c => Q(c.Nombre)));
        // The old table is dropped and the copy renamed, so indexes made with CREATE INDEX go with
        // the old table and are not recreated. SQL Server keeps a table's other indexes when a
        // column is altered.
        return new[]
        {
            "CREATE TABLE " + nueva + " (" + string.Join(", ", partes) + ")",
            $"INSERT INTO {nueva} ({lista}) SELECT {lista} FROM {Q(t.Nombre)}",
            "DROP TABLE " + Q(t.Nombre),
            $"ALTER TABLE {nueva} RENAME TO {Q(t.Nombre)}",
        };
    }

    // ---------------------------------------------------------------- queries
    (string, List<(string Nombre, Tipo Tipo)>) Consulta(QueryExpression q, Ambito padre)
    {
        switch (q)
        {
            case QuerySpecification qs:
                return Especificacion(qs, padre);
            case QueryParenthesisExpression qp:
                {
                    var (s, c) = Consulta(qp.QueryExpression, padre);
                    if (qp.OrderByClause == null) return (s, c);
                    return ("SELECT * FROM (" + s + ")" + OrdenPorPosicion(qp.OrderByClause, c), c);
                }
            case BinaryQueryExpression bq:
                {
                    var (s1, c1) = Miembro(bq.FirstQueryExpression, padre);
                    var (s2, c2) = Miembro(bq.SecondQueryExpression, padre);
                    if (c1.Count != c2.Count)
                        throw new ErrorSql(205, "All queries combined using a UNION, INTERSECT or EXCEPT operator must have an equal number of expressions in their target lists.");
                    string op = bq.BinaryQueryExpressionType switch
                    {
                        BinaryQueryExpressionType.Union => "UNION",
                        BinaryQueryExpressionType.Except => "EXCEPT",
                        _ => "INTERSECT",
                    } + (bq.All ? " ALL" : "");
                    var cols = c1.Select((c, i) => (c.Nombre, Mayor(c.Tipo, c2[i].Tipo))).ToList();
                    return (s1 + " " + op + " " + s2 + OrdenPorPosicion(bq.OrderByClause, cols), cols);
                }
            default:
                throw NoSoportado(q);
        }
    }

    (string, List<(string Nombre, Tipo Tipo)>) Miembro(QueryExpression q, Ambito padre)
    {
        var (s, c) = Consulta(q, padre);
        if (q is QuerySpecification { OrderByClause: null, TopRowFilter: null }) return (s, c);
        return ("SELECT * FROM (" + s + ")", c);
    }

    string OrdenPorPosicion(OrderByClause o, List<(string Nombre, Tipo Tipo)> cols)
    {
        if (o == null) return "";
        var partes = new List<string>();
        foreach (var e in o.OrderByElements)
        {
            int k;
            if (e.Expression is IntegerLiteral il) k = int.Parse(il.Value) - 1;
            else if (e.Expression is ColumnReferenceExpression cr)
            {
                string n = cr.MultiPartIdentifier.Identifiers.Last().Value;
                k = cols.FindIndex(c => c.Nombre.Equals(n, CI));
                if (k < 0) throw new ErrorSql(207, $"Invalid column name '{n}'.");
            }
            else throw NoSoportado(e, "this ORDER BY of a UNION");
            partes.Add((k + 1) + (cols[k].Tipo.Clase == Clase.Text ? " COLLATE CI" : "") + (e.SortOrder == SortOrder.Descending ? " DESC" : ""));
        }
        return " ORDER BY " + string.Join(", ", partes);
    }

    static Tipo Mayor(Tipo a, Tipo c) => c.Precedencia > a.Precedencia ? c : a;

    (string, List<(string Nombre, Tipo Tipo)>) Especificacion(QuerySpecification qs, Ambito padre)
    {
        if (qs.ForClause != null) throw NoSoportado(qs.ForClause, "FOR XML / FOR BROWSE");
        if (qs.OffsetClause != null) throw NoSoportado(qs.OffsetClause, "OFFSET / FETCH");
        var a = new Ambito { Padre = padre };
        string desde = "";
        if (qs.FromClause != null)
            desde = " FROM " + string.Join(", ", qs.FromClause.TableReferences.Select(t => Desde(t, a)));
        var partes = new List<string>();
        var cols = new List<(string Nombre, Tipo Tipo)>();
        foreach (var el in qs.SelectElements)
        {
            switch (el)
            {
                case SelectStarExpression st:
                    {
                        var fs = a.Fuentes;
                        if (st.Qualifier != null)
                        {
                            string cal = st.Qualifier.Identifiers.Last().Value;
                            fs = a.Fuentes.Where(f => f.Alias.Equals(cal, CI)).ToList();
                            if (fs.Count == 0) throw new ErrorSql(4104, $"The multi-part identifier \"{Texto(st.Qualifier)}\" could not be bound.");
                        }
                        if (fs.Count == 0) throw new ErrorSql(263, "Must specify table to select from.");
                        foreach (var f in fs)
                            foreach (var c in f.Cols)
                            {
                                partes.Add(Q(f.Alias) + "." + Q(c.Nombre));
                                cols.Add(c);
                            }
                        break;
                    }
                case SelectScalarExpression se:
                    {
                        var e = Expr(se.Expression, a);
                        string nombre = se.ColumnName?.Value ?? e.Nombre ?? "";
                        partes.Add(e.S + (se.ColumnName != null ? " AS " + Q(nombre) : ""));
                        cols.Add((nombre, e.T));
                        break;
                    }
                default:
                    throw NoSoportado(el, "this select item");
            }
        }
        var sb = new System.Text.StringBuilder("SELECT ");
        if (qs.UniqueRowFilter == UniqueRowFilter.Distinct) sb.Append("DISTINCT ");
        sb.Append(string.Join(", ", partes)).Append(desde);
        sb.Append(Donde(qs.WhereClause, a));
        if (qs.GroupByClause != null)
        {
            if (qs.GroupByClause.GroupByOption != GroupByOption.None || qs.GroupByClause.All) throw NoSoportado(qs.GroupByClause, "GROUP BY ALL / ROLLUP / CUBE");
            var g = qs.GroupByClause.GroupingSpecifications.Select(s => s is ExpressionGroupingSpecification eg ? Expr(eg.Expression, a).S : throw NoSoportado(s, "this GROUP BY"));
            sb.Append(" GROUP BY ").Append(string.Join(", ", g));
        }
        if (qs.HavingClause != null) sb.Append(" HAVING ").Append(Condicion(qs.HavingClause.SearchCondition, a));
        if (qs.OrderByClause != null)
        {
            var o = new List<string>();
            foreach (var e in qs.OrderByClause.OrderByElements)
            {
                string s;
                Tipo t;
                int enLista = e.Expression is ColumnReferenceExpression { MultiPartIdentifier.Count: 1 } cr
                    ? cols.FindIndex(c => c.Nombre.Equals(cr.MultiPartIdentifier.Identifiers[0].Value, CI)) : -1;
                if (enLista >= 0)
                {
                    s = (enLista + 1).ToString(Inv);
                    t = cols[enLista].Tipo;
                }
                else if (e.Expression is IntegerLiteral il)
                {
                    s = il.Value;
                    int k = int.Parse(il.Value) - 1;
                    t = k >= 0 && k < cols.Count ? cols[k].Tipo : Tipo.Desconocido;
                }
                else
                {
                    var x = Expr(e.Expression, a);
                    s = x.S;
                    t = x.T;
                }
                o.Add(s + (t.Clase == Clase.Text ? " COLLATE CI" : "") + (e.SortOrder == SortOrder.Descending ? " DESC" : ""));
            }
            sb.Append(" ORDER BY ").Append(string.Join(", ", o));
        }
        if (qs.TopRowFilter != null)
        {
            if (qs.TopRowFilter.Percent || qs.TopRowFilter.WithTies) throw NoSoportado(qs.TopRowFilter, "TOP ... PERCENT / WITH TIES");
            sb.Append(" LIMIT ").Append(Expr(qs.TopRowFilter.Expression, a).S);
        }
        return (sb.ToString(), cols);
    }

    string Desde(TableReference tr, Ambito a)
    {
        switch (tr)
        {
            case NamedTableReference n:
                {
                    var so = n.SchemaObject;
                    string nombre = so.BaseIdentifier.Value;
                    string alias = n.Alias?.Value;
                    var v = Virtual(so.SchemaIdentifier?.Value, nombre);
                    if (v != null)
                    {
                        a.Fuentes.Add(new Fuente { Alias = alias ?? nombre, Cols = v.Value.Item2 });
                        return "(" + v.Value.Item1 + ") AS " + Q(alias ?? nombre);
                    }
                    var t = TablaDe(so);
                    a.Fuentes.Add(new Fuente { Alias = alias ?? t.Nombre, Cols = t.Columnas.Select(c => (c.Nombre, c.Tipo)).ToList() });
                    return Q(t.Nombre) + (alias != null ? " AS " + Q(alias) : "");
                }
            case QualifiedJoin j:
                {
                    string l = Desde(j.FirstTableReference, a);
                    string r = Desde(j.SecondTableReference, a);
                    if (j.SecondTableReference is JoinTableReference) r = "(" + r + ")";
                    string tipo = j.QualifiedJoinType switch
                    {
                        QualifiedJoinType.Inner => "INNER JOIN",
                        QualifiedJoinType.LeftOuter => "LEFT JOIN",
                        QualifiedJoinType.RightOuter => "RIGHT JOIN",
                        _ => "FULL JOIN",
                    };
                    return l + " " + tipo + " " + r + " ON " + Condicion(j.SearchCondition, a);
                }
            case UnqualifiedJoin u:
                if (u.UnqualifiedJoinType != UnqualifiedJoinType.CrossJoin) throw NoSoportado(u, "APPLY");
                return Desde(u.FirstTableReference, a) + " CROSS JOIN " + Desde(u.SecondTableReference, a);
            case QueryDerivedTable d:
                {
                    var (s, cols) = Consulta(d.QueryExpression, a.Padre);
                    if (d.Columns.Count > 0) cols = cols.Select((c, i) => (d.Columns[i].Value, c.Tipo)).ToList();
                    string alias = d.Alias.Value;
                    a.Fuentes.Add(new Fuente { Alias = alias, Cols = cols });
                    if (d.Columns.Count > 0) return "(SELECT * FROM (" + s + ")) AS " + Q(alias) + "(" + string.Join(", ", cols.Select(c => Q(c.Nombre))) + ")";
                    return "(" + s + ") AS " + Q(alias);
                }
            case JoinParenthesisTableReference p:
                return "(" + Desde(p.Join, a) + ")";
            default:
                throw NoSoportado(tr);
        }
    }

    /// <summary>The system tables the code may read: sysdatabases, sysobjects, sys.*, INFORMATION_SCHEMA.</summary>
    (string, List<(string, Tipo)>)? Virtual(string esquema, string nombre)
    {
        string n = ((esquema ?? "") + "." + nombre).ToLowerInvariant();
        var nv = Tipo.NVarChar(128);
        List<(string, Tipo)> cols;
        List<object[]> filas;
        var tablas = b.Tablas.Values.OrderBy(t => t.Nombre, StringComparer.OrdinalIgnoreCase).ToList();
        switch (n)
        {
            case ".sysdatabases":
            case "dbo.sysdatabases":
            case "sys.sysdatabases":
            case "sys.databases":
                cols = new() { ("name", nv), ("dbid", Tipo.Int), ("database_id", Tipo.Int), ("filename", nv) };
                filas = Motor.Bases().Select(x => new object[] { x.Nombre, x.Id, x.Id, x.Fichero }).ToList();
                break;
            case ".sysobjects":
            case "dbo.sysobjects":
            case "sys.sysobjects":
            case "sys.objects":
            case "sys.tables":
                cols = new() { ("name", nv), ("id", Tipo.Int), ("object_id", Tipo.Int), ("xtype", nv), ("type", nv) };
                // Only user tables are listed, numbered from 1000 in case-insensitive name order,
                // so an id can change when a table with an earlier name is created or dropped. For
                // example, Clientes and Pedidos get 1000 and 1001; creating Articulos moves them
                // to 1001 and 1002. OBJECT_ID uses the same numbering through IdObjeto.
                filas = tablas.Select((t, i) => new object[] { t.Nombre, 1000 + i, 1000 + i, "U", "U" }).ToList();
                break;
            case "information_schema.tables":
                cols = new() { ("TABLE_CATALOG", nv), ("TABLE_SCHEMA", nv), ("TABLE_NAME", nv), ("TABLE_TYPE", nv) };
                filas = tablas.Select(t => new object[] { b.Nombre, "dbo", t.Nombre, "BASE TABLE" }).ToList();
                break;
            case "information_schema.columns":
                cols = new() { ("TABLE_CATALOG", nv), ("TABLE_SCHEMA", nv), ("TABLE_NAME", nv), ("COLUMN_NAME", nv), ("ORDINAL_POSITION", Tipo.Int), ("DATA_TYPE", nv) };
                // DATA_TYPE is the lowercased type class, not the declared type. An nvarchar(50)
                // column therefore shows "text", where SQL Server shows "nvarchar".
                filas = tablas.SelectMany(t => t.Columnas.Select((c, i) => new object[] { b.Nombre, "dbo", t.Nombre, c.Nombre, i + 1, c.Tipo.Clase.ToString().ToLowerInvariant() })).ToList();
                break;
            case "sys.columns":
            case "sys.syscolumns":
            case ".syscolumns":
            case "dbo.syscolumns":
                cols = new() { ("object_id", Tipo.Int), ("id", Tipo.Int), ("name", nv), ("column_id", Tipo.Int) };
                filas = tablas.SelectMany((t, k) => t.Columnas.Select((c, i) => new object[] { 1000 + k, 1000 + k, c.Nombre, i + 1 })).ToList();
                break;
            default:
                return null;
        }
        string Valor(object v) => v is string s ? L(s) : Convert.ToString(v, Inv);
        string sql = filas.Count == 0
            ? "SELECT " + string.Join(", ", cols.Select(c => "NULL AS " + Q(c.Item1))) + " WHERE 0"
            : "SELECT " + string.Join(", ", cols.Select((c, i) => "column" + (i + 1) + " AS " + Q(c.Item1)))
              + " FROM (VALUES " + string.Join(", ", filas.Select(f => "(" + string.Join(", ", f.Select(Valor)) + ")")) + ")";
        return (sql, cols);
    }

    int? IdObjeto(string nombre)
    {
        nombre = nombre.Split('.').Last().Trim('[', ']');
        var tablas = b.Tablas.Values.OrderBy(t => t.Nombre, StringComparer.OrdinalIgnoreCase).ToList();
        int k = tablas.FindIndex(t => t.Nombre.Equals(nombre, CI));
        return k < 0 ? null : 1000 + k;
    }

    // ---------------------------------------------------------------- conditions
    public string Condicion(BooleanExpression be) => Condicion(be, new Ambito());

    string Condicion(BooleanExpression be, Ambito a)
    {
        switch (be)
        {
            case BooleanComparisonExpression c:
                {
                    string op = c.ComparisonType switch
                    {
                        BooleanComparisonType.Equals => "=",
                        BooleanComparisonType.GreaterThan => ">",
                        BooleanComparisonType.LessThan => "<",
                        BooleanComparisonType.GreaterThanOrEqualTo => ">=",
                        BooleanComparisonType.LessThanOrEqualTo => "<=",
                        BooleanComparisonType.NotEqualToBrackets or BooleanComparisonType.NotEqualToExclamation => "<>",
                        BooleanComparisonType.NotLessThan => ">=",
                        BooleanComparisonType.NotGreaterThan => "<=",
                        _ => throw NoSoportado(c, "this comparison"),
                    };
                    return Comparar(Expr(c.FirstExpression, a), Expr(c.SecondExpression, a), op);
                }
            case BooleanBinaryExpression bb:
                return "(" + Condicion(bb.FirstExpression, a) + (bb.BinaryExpressionType == BooleanBinaryExpressionType.And ? " AND " : " OR ") + Condicion(bb.SecondExpression, a) + ")";
            case BooleanNotExpression bn:
                return "NOT (" + Condicion(bn.Expression, a) + ")";
            case BooleanParenthesisExpression bp:
                return "(" + Condicion(bp.Expression, a) + ")";
            case BooleanIsNullExpression bi:
                return Expr(bi.Expression, a).S + (bi.IsNot ? " IS NOT NULL" : " IS NULL");
            case LikePredicate lp:
                {
                    if (lp.EscapeExpression != null) throw NoSoportado(lp, "LIKE ... ESCAPE");
                    var x = Expr(lp.FirstExpression, a);
                    var y = Expr(lp.SecondExpression, a);
                    string f = (x.Ai || y.Ai ? "tlikeai(" : "tlike(") + x.S + ", " + y.S + ")";
                    return lp.NotDefined ? "NOT " + f : f;
                }
            case BooleanTernaryExpression bt:
                {
                    var x = Expr(bt.FirstExpression, a);
                    var y = Expr(bt.SecondExpression, a);
                    var z = Expr(bt.ThirdExpression, a);
                    var t = Mayor(Mayor(x.T, y.T), z.T);
                    bool texto = t.Clase == Clase.Text;
                    string s = Convertir(x, t) + (texto ? Colacion(x, y, z) : "") + (bt.TernaryExpressionType == BooleanTernaryExpressionType.NotBetween ? " NOT BETWEEN " : " BETWEEN ")
                        + Convertir(y, t) + " AND " + Convertir(z, t);
                    return "(" + s + ")";
                }
            case InPredicate ip:
                {
                    var x = Expr(ip.Expression, a);
                    string lista;
                    if (ip.Subquery != null) lista = Consulta(ip.Subquery.QueryExpression, a).Item1;
                    else
                    {
                        var vals = ip.Values.Select(v => Expr(v, a)).ToList();
                        var t = vals.Aggregate(x.T, (m, v) => Mayor(m, v.T));
                        lista = string.Join(", ", vals.Select(v => Convertir(v, t)));
                        if (t != x.T) return Convertir(x, t) + (ip.NotDefined ? " NOT IN (" : " IN (") + lista + ")";
                    }
                    return x.S + (x.T.Clase == Clase.Text ? Colacion(x) : "") + (ip.NotDefined ? " NOT IN (" : " IN (") + lista + ")";
                }
            case ExistsPredicate ep:
                return "EXISTS (" + Consulta(ep.Subquery.QueryExpression, a).Item1 + ")";
            default:
                throw NoSoportado(be);
        }
    }

    static string Colacion(params Ex[] xs) => xs.Any(x => x.Ai) ? " COLLATE CIAI" : " COLLATE CI";

    string Comparar(Ex x, Ex y, string op)
    {
        if (x.Nulo || y.Nulo) return x.S + " " + op + " " + y.S;
        var t = Mayor(x.T, y.T);
        if (x.T.Clase == Clase.Desconocido || y.T.Clase == Clase.Desconocido) t = Tipo.Desconocido;
        string s = Convertir(x, t) + " " + op + " " + Convertir(y, t);
        // The collation here comes only from an explicit COLLATE in the query (the Ai flag), and
        // in SQLite an explicit COLLATE overrides a column's own. A column declared _CI_AI is
        // therefore compared accent-sensitively unless the query names an _AI collation, whereas
        // SQL Server uses the column's collation.
        if (t.Clase == Clase.Text || (t.Clase == Clase.Desconocido && (x.T.Clase == Clase.Text || y.T.Clase == Clase.Text))) s += Colacion(x, y);
        return s;
    }

    // ---------------------------------------------------------------- conversions
    /// <summary>The expression as a value of type t, as SQL Server converts it implicitly.</summary>
    string Convertir(Ex e, Tipo t)
    {
        if (e.Nulo) return "NULL";
        if (t.Clase == e.T.Clase || t.Clase == Clase.Desconocido || e.T.Clase == Clase.Desconocido && e.Lit == null) return e.S;
        switch (t.Clase)
        {
            case Clase.DateTime:
                if (e.Lit != null)
                {
                    var f = Funciones.LeerFecha(e.Lit) ?? throw new ErrorSql(241, "Conversion failed when converting date and/or time from character string.");
                    return L(f.ToString(Funciones.FormatoFecha, Inv));
                }
                return "tfecha(" + e.S + ")";
            case Clase.Bit:
                if (e.Lit != null) return Funciones.ABit(e.Lit) ? "1" : "0";
                if (e.Num != null) return e.Num != 0 ? "1" : "0";
                return "tbit(" + e.S + ")";
            case Clase.Int:
            case Clase.BigInt:
            case Clase.Decimal:
            case Clase.Float:
                if (e.Lit != null)
                {
                    string s = e.Lit.Trim();
                    if (s == "" && t.Clase == Clase.Decimal && t.Escala != 4) throw new ErrorSql(8114, "Error converting data type varchar to numeric.");
                    object n;
                    try { n = Funciones.ANumero(s); }
                    catch (ErrorSql) { throw new ErrorSql(245, $"Conversion failed when converting the varchar value '{e.Lit}' to data type {t.Clase.ToString().ToLowerInvariant()}."); }
                    if (n is double d)
                    {
                        if (t.Clase is Clase.Int or Clase.BigInt) throw new ErrorSql(245, $"Conversion failed when converting the varchar value '{e.Lit}' to data type int.");
                        return d.ToString("R", Inv);
                    }
                    return Convert.ToString(n, Inv);
                }
                if (e.T.Clase == Clase.Text) return "tnum(" + e.S + ")";
                if (t.Clase is Clase.Int or Clase.BigInt && e.T.Clase is Clase.Decimal or Clase.Float) return "CAST(" + e.S + " AS INTEGER)";
                return e.S;
            case Clase.Text:
                if (e.T.Clase == Clase.DateTime) return "tstr(" + e.S + ")";
                return e.S;
            default:
                return e.S;
        }
    }

    /// <summary>CAST / CONVERT: an explicit conversion.</summary>
    string Cast(Ex e, Tipo t)
    {
        if (e.Nulo) return "NULL";
        if (e.Lit != null || t.Clase == Clase.DateTime || t.Clase == Clase.Bit) return Convertir(e, t);
        switch (t.Clase)
        {
            case Clase.Int:
            case Clase.BigInt: return "CAST(tnum(" + e.S + ") AS INTEGER)";
            // The target precision is not checked and only the scale is applied, by rounding.
            // CAST(12345.6 AS decimal(4,1)) gives 12345.6 here instead of SQL Server's arithmetic
            // overflow error.
            case Clase.Decimal: return "round(tnum(" + e.S + "), " + t.Escala + ")";
            case Clase.Float: return "CAST(tnum(" + e.S + ") AS REAL)";
            // The target length is ignored, so CAST(x AS varchar(3)) keeps the whole string, where
            // SQL Server cuts it to 3 characters.
            case Clase.Text: return "tstr(" + e.S + ")";
            default: return e.S;
        }
    }

    // ---------------------------------------------------------------- expressions
    Ex Expr(ScalarExpression e, Ambito a)
    {
        var x = Expresion(e, a);
        if (e is PrimaryExpression { Collation: not null } pe) x.Ai = pe.Collation.Value.Contains("_AI", CI);
        return x;
    }

    Ex Expresion(ScalarExpression e, Ambito a)
    {
        switch (e)
        {
            case ColumnReferenceExpression c: return Columna(c, a);
            case IntegerLiteral il:
                {
                    long v = long.Parse(il.Value, Inv);
                    // SQL Server types an integer literal above the int range as decimal, not
                    // bigint. A numeric literal is given precision 38 here whatever its digit
                    // count.
                    return new Ex { S = il.Value, T = v > int.MaxValue ? Tipo.BigInt : Tipo.Int, Num = v };
                }
            case NumericLiteral nl:
                {
                    int punto = nl.Value.IndexOf('.');
                    return new Ex { S = nl.Value, T = Tipo.Decimal(38, punto < 0 ? 0 : nl.Value.Length - punto - 1), Num = decimal.Parse(nl.Value, Inv) };
                }
            case RealLiteral rl: return new Ex { S = rl.Value, T = Tipo.Float, Num = (decimal)double.Parse(rl.Value, Inv) };
            case MoneyLiteral ml:
                {
                    string v = new string(ml.Value.Where(ch => char.IsDigit(ch) || ch == '.' || ch == '-').ToArray());
                    return new Ex { S = v, T = Tipo.Money, Num = decimal.Parse(v, Inv) };
                }
            // Every string literal is typed nvarchar, including one written without N, which SQL
            // Server types as varchar.
            case StringLiteral sl: return new Ex { S = L(sl.Value), T = Tipo.NVarChar(Math.Max(1, sl.Value.Length)), Lit = sl.Value };
            case NullLiteral: return new Ex { S = "NULL", Nulo = true };
            case BinaryLiteral bl: return new Ex { S = "X'" + bl.Value.Substring(2) + "'", T = Tipo.VarBinaryMax };
            case VariableReference vr:
                {
                    if (pars == null || !pars.TryGetValue(vr.Name, out var p)) throw new ErrorSql(137, $"Must declare the scalar variable \"{vr.Name}\".");
                    return new Ex { S = NombreParametro(p.Nombre), T = p.Tipo };
                }
            case GlobalVariableExpression g:
                switch (g.Name.ToUpperInvariant())
                {
                    case "@@IDENTITY":
                        return new Ex { S = "last_insert_rowid()", T = Tipo.Decimal(38, 0) };
                    // changes() counts only the rows of the latest INSERT, UPDATE or DELETE. After
                    // a SELECT, @@ROWCOUNT still shows the earlier change here, while SQL Server
                    // sets it to the rows the SELECT returned.
                    case "@@ROWCOUNT": return new Ex { S = "changes()", T = Tipo.Int };
                    case "@@TRANCOUNT": return new Ex { S = sesion.NivelTransaccion.ToString(Inv), T = Tipo.Int };
                    case "@@VERSION": return new Ex { S = L("Microsoft SQL Server (stand-in on SQLite)"), T = Tipo.NVarChar(300) };
                    case "@@SERVERNAME": return new Ex { S = L(Environment.MachineName), T = Tipo.NVarChar(128) };
                    default: throw NoSoportado(g);
                }
            case ParenthesisExpression p:
                {
                    var x = Expr(p.Expression, a);
                    return new Ex { S = "(" + x.S + ")", T = x.T, Lit = x.Lit, Num = x.Num, Nulo = x.Nulo, Ai = x.Ai, Nombre = null };
                }
            case UnaryExpression u:
                {
                    var x = Expr(u.Expression, a);
                    if (u.UnaryExpressionType == UnaryExpressionType.Positive) return x;
                    if (u.UnaryExpressionType != UnaryExpressionType.Negative) throw NoSoportado(u);
                    return new Ex { S = "(-" + Convertir(x, x.T.Clase == Clase.Text ? Tipo.Float : x.T) + ")", T = x.T.Clase == Clase.Text ? Tipo.Float : x.T, Num = -x.Num };
                }
            case BinaryExpression be: return Aritmetica(be, a);
            case FunctionCall fc: return Funcion(fc, a);
            case LeftFunctionCall lf:
                {
                    var s = Expr(lf.Parameters[0], a);
                    return new Ex { S = "substr(" + ComoTexto(s) + ", 1, " + Expr(lf.Parameters[1], a).S + ")", T = Tipo.NVarChar(Math.Max(1, s.T.Largo)) };
                }
            case RightFunctionCall rf:
                {
                    var s = Expr(rf.Parameters[0], a);
                    return new Ex { S = "tright(" + ComoTexto(s) + ", " + Expr(rf.Parameters[1], a).S + ")", T = Tipo.NVarChar(Math.Max(1, s.T.Largo)) };
                }
            case CastCall cc:
                {
                    var t = Tipo.Desde(Declarado(cc.DataType));
                    return new Ex { S = Cast(Expr(cc.Parameter, a), t), T = t };
                }
            case ConvertCall cv:
                {
                    var t = Tipo.Desde(Declarado(cv.DataType));
                    var x = Expr(cv.Parameter, a);
                    if (cv.Style != null && t.Clase == Clase.Text)
                        return new Ex { S = "tconvertir(" + Convertir(x, Tipo.DateTime) + ", " + Expr(cv.Style, a).S + ")", T = t };
                    return new Ex { S = Cast(x, t), T = t };
                }
            case SearchedCaseExpression sc:
                {
                    var thens = sc.WhenClauses.Select(w => Expr(w.ThenExpression, a)).ToList();
                    var otro = sc.ElseExpression == null ? null : Expr(sc.ElseExpression, a);
                    var t = TipoRamas(thens, otro);
                    var sb = new System.Text.StringBuilder("(CASE");
                    for (int i = 0; i < thens.Count; i++)
                        sb.Append(" WHEN ").Append(Condicion(sc.WhenClauses[i].WhenExpression, a)).Append(" THEN ").Append(Convertir(thens[i], t));
                    if (otro != null) sb.Append(" ELSE ").Append(Convertir(otro, t));
                    return new Ex { S = sb.Append(" END)").ToString(), T = t };
                }
            case SimpleCaseExpression sc:
                {
                    var x = Expr(sc.InputExpression, a);
                    var thens = sc.WhenClauses.Select(w => Expr(w.ThenExpression, a)).ToList();
                    var otro = sc.ElseExpression == null ? null : Expr(sc.ElseExpression, a);
                    var t = TipoRamas(thens, otro);
                    var sb = new System.Text.StringBuilder("(CASE");
                    for (int i = 0; i < thens.Count; i++)
                        sb.Append(" WHEN ").Append(Comparar(x, Expr(sc.WhenClauses[i].WhenExpression, a), "=")).Append(" THEN ").Append(Convertir(thens[i], t));
                    if (otro != null) sb.Append(" ELSE ").Append(Convertir(otro, t));
                    return new Ex { S = sb.Append(" END)").ToString(), T = t };
                }
            case IIfCall ii:
                {
                    var y = Expr(ii.ThenExpression, a);
                    var z = Expr(ii.ElseExpression, a);
                    var t = TipoRamas(new List<Ex> { y }, z);
                    return new Ex { S = "(CASE WHEN " + Condicion(ii.Predicate, a) + " THEN " + Convertir(y, t) + " ELSE " + Convertir(z, t) + " END)", T = t };
                }
            case CoalesceExpression co:
                {
                    var xs = co.Expressions.Select(v => Expr(v, a)).ToList();
                    var t = TipoRamas(xs, null);
                    return new Ex { S = "coalesce(" + string.Join(", ", xs.Select(v => Convertir(v, t))) + ")", T = t };
                }
            case NullIfExpression ni:
                {
                    var x = Expr(ni.FirstExpression, a);
                    return new Ex { S = "nullif(" + x.S + ", " + Convertir(Expr(ni.SecondExpression, a), x.T) + ")", T = x.T };
                }
            case ScalarSubquery sq:
                {
                    var (s, cols) = Consulta(sq.QueryExpression, a);
                    return new Ex { S = "(" + s + ")", T = cols[0].Tipo };
                }
            case ParameterlessCall pc when pc.ParameterlessCallType == ParameterlessCallType.CurrentTimestamp:
                return new Ex { S = "tahora()", T = Tipo.DateTime };
            default:
                throw NoSoportado(e);
        }
    }

    static Tipo TipoRamas(List<Ex> xs, Ex otro)
    {
        var t = Tipo.Desconocido;
        foreach (var x in otro == null ? xs : xs.Append(otro))
            if (!x.Nulo) t = Mayor(t, x.T);
        return t;
    }

    string ComoTexto(Ex x) => x.T.Clase == Clase.Text || x.T.Clase == Clase.Desconocido ? x.S : "tstr(" + x.S + ")";

    Ex Columna(ColumnReferenceExpression c, Ambito a)
    {
        if (c.ColumnType != ColumnType.Regular || c.MultiPartIdentifier == null) throw NoSoportado(c, "this column reference");
        var ids = c.MultiPartIdentifier.Identifiers;
        string col = ids[^1].Value;
        string cal = ids.Count >= 2 ? ids[^2].Value : null;
        for (var x = a; x != null; x = x.Padre)
        {
            Fuente hallada = null;
            (string Nombre, Tipo Tipo) hc = default;
            int n = 0;
            foreach (var f in x.Fuentes)
            {
                if (cal != null && !f.Alias.Equals(cal, CI)) continue;
                int k = f.Cols.FindIndex(z => z.Nombre.Equals(col, CI));
                if (k < 0) continue;
                n++;
                hallada = f;
                hc = f.Cols[k];
            }
            if (n > 1) throw new ErrorSql(209, $"Ambiguous column name '{col}'.");
            if (n == 1) return new Ex { S = Q(hallada.Alias) + "." + Q(hc.Nombre), T = hc.Tipo, Nombre = hc.Nombre };
        }
        if (cal != null) throw new ErrorSql(4104, $"The multi-part identifier \"{Texto(c)}\" could not be bound.");
        throw new ErrorSql(207, $"Invalid column name '{col}'.");
    }

    Ex Aritmetica(BinaryExpression be, Ambito a)
    {
        var x = Expr(be.FirstExpression, a);
        var y = Expr(be.SecondExpression, a);
        string op = be.BinaryExpressionType switch
        {
            BinaryExpressionType.Add => "+",
            BinaryExpressionType.Subtract => "-",
            BinaryExpressionType.Multiply => "*",
            BinaryExpressionType.Divide => "/",
            BinaryExpressionType.Modulo => "%",
            _ => throw NoSoportado(be, "this operator"),
        };
        bool tx = x.T.Clase == Clase.Text || x.Nulo, ty = y.T.Clase == Clase.Text || y.Nulo;
        if (op == "+" && tx && ty)
            return new Ex { S = "(" + x.S + " || " + y.S + ")", T = Tipo.NVarChar(Math.Min(4000, x.T.Largo + y.T.Largo)) };
        if (x.T.Clase == Clase.DateTime || y.T.Clase == Clase.DateTime)
        {
            if (x.T.Clase == Clase.DateTime && y.T.Numerico && (op == "+" || op == "-"))
                return new Ex { S = "tsumafecha(" + x.S + ", " + (op == "-" ? "-" : "") + "(" + y.S + "))", T = Tipo.DateTime };
            if (y.T.Clase == Clase.DateTime && x.T.Numerico && op == "+")
                return new Ex { S = "tsumafecha(" + y.S + ", " + x.S + ")", T = Tipo.DateTime };
            throw NoSoportado(be, "this date arithmetic");
        }
        var t = Mayor(x.T, y.T);
        if (t.Clase == Clase.Text || t.Clase == Clase.Bit) t = Tipo.Int;
        if (t.Clase == Clase.Desconocido) t = x.T.Clase == Clase.Desconocido ? y.T : x.T;
        if (t.Clase is Clase.Text or Clase.Binary or Clase.Desconocido) t = Tipo.Float;
        string xs = Convertir(x, t), ys = Convertir(y, t);
        Tipo res = t;
        if (t.Clase == Clase.Decimal)
        {
            int ex = x.T.Clase == Clase.Decimal ? x.T.Escala : 0, ey = y.T.Clase == Clase.Decimal ? y.T.Escala : 0;
            int escala = op switch { "*" => ex + ey, "/" => Math.Max(6, ex), _ => Math.Max(ex, ey) };
            res = Tipo.Decimal(38, Math.Min(escala, 10));
        }
        // Decimal and float division goes through REAL, so a decimal quotient is floating point
        // rather than SQL Server's exact decimal. The result scale at 1041 also ignores precisions
        // and is capped at 10; SQL Server gives a quotient the scale max(6, s1 + p2 + 1), up to
        // 38.
        if (op == "/" && t.Clase is Clase.Decimal or Clase.Float) xs = "CAST(" + xs + " AS REAL)";
        return new Ex { S = "(" + xs + " " + op + " " + ys + ")", T = res };
    }

    Ex Funcion(FunctionCall fc, Ambito a)
    {
        if (fc.CallTarget != null || fc.OverClause != null) throw NoSoportado(fc, "this function call");
        string nombre = fc.FunctionName.Value.ToUpperInvariant();
        var ps = fc.Parameters;
        Ex P(int i) => Expr(ps[i], a);
        void Args(params int[] n)
        {
            if (!n.Contains(ps.Count)) throw new ErrorSql(174, $"The {nombre.ToLowerInvariant()} function requires {n[0]} argument(s).");
        }
        string distinto = fc.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "";
        switch (nombre)
        {
            case "COUNT":
            case "COUNT_BIG":
                Args(1);
                // COUNT_BIG(*) is typed int here, where SQL Server types it bigint.
                if (ps[0] is ColumnReferenceExpression { ColumnType: ColumnType.Wildcard }) return new Ex { S = "count(*)", T = Tipo.Int };
                return new Ex { S = "count(" + distinto + P(0).S + ")", T = nombre == "COUNT" ? Tipo.Int : Tipo.BigInt };
            case "SUM":
            case "AVG":
                {
                    Args(1);
                    var x = P(0);
                    if (x.T.Clase is Clase.Text or Clase.DateTime or Clase.Binary or Clase.Bit)
                        throw new ErrorSql(8117, $"Operand data type {x.T.Clase.ToString().ToLowerInvariant()} is invalid for {nombre.ToLowerInvariant()} operator.");
                    if (nombre == "SUM") return new Ex { S = "sum(" + distinto + x.S + ")", T = x.T.Clase == Clase.Decimal ? Tipo.Decimal(38, x.T.Escala) : x.T };
                    if (x.T.Clase is Clase.Int or Clase.BigInt) return new Ex { S = "CAST(avg(" + distinto + x.S + ") AS INTEGER)", T = x.T };
                    return new Ex { S = "avg(" + distinto + x.S + ")", T = x.T.Clase == Clase.Decimal ? Tipo.Decimal(38, Math.Max(6, x.T.Escala)) : x.T };
                }
            case "MAX":
            case "MIN":
                {
                    Args(1);
                    var x = P(0);
                    return new Ex { S = nombre.ToLowerInvariant() + "(" + distinto + x.S + ")", T = x.T };
                }
            case "ISNULL":
                {
                    Args(2);
                    var x = P(0);
                    var y = P(1);
                    if (x.Nulo) return y;
                    return new Ex { S = "coalesce(" + x.S + ", " + Convertir(y, x.T) + ")", T = x.T, Nombre = null };
                }
            case "YEAR":
            case "MONTH":
            case "DAY":
                Args(1);
                return new Ex { S = "CAST(strftime('" + (nombre == "YEAR" ? "%Y" : nombre == "MONTH" ? "%m" : "%d") + "', " + Convertir(P(0), Tipo.DateTime) + ") AS INTEGER)", T = Tipo.Int };
            case "GETDATE":
            case "SYSDATETIME":
            case "CURRENT_TIMESTAMP":
                Args(0);
                return new Ex { S = "tahora()", T = Tipo.DateTime };
            case "SUBSTRING":
                {
                    Args(3);
                    var s = P(0);
                    return new Ex { S = "substr(" + ComoTexto(s) + ", " + Convertir(P(1), Tipo.Int) + ", " + Convertir(P(2), Tipo.Int) + ")", T = Tipo.NVarChar(Math.Max(1, s.T.Largo)) };
                }
            case "LEN":
                Args(1);
                return new Ex { S = "length(rtrim(" + ComoTexto(P(0)) + ", ' '))", T = Tipo.Int };
            case "UPPER":
            case "LOWER":
                {
                    Args(1);
                    var s = P(0);
                    return new Ex { S = (nombre == "UPPER" ? "tupper(" : "tlower(") + s.S + ")", T = s.T.Clase == Clase.Text ? s.T : Tipo.NVarChar(30) };
                }
            case "LTRIM":
            case "RTRIM":
                {
                    Args(1);
                    var s = P(0);
                    return new Ex { S = nombre.ToLowerInvariant() + "(" + ComoTexto(s) + ", ' ')", T = s.T.Clase == Clase.Text ? s.T : Tipo.NVarChar(30) };
                }
            case "REPLACE":
                Args(3);
                return new Ex { S = "treplace(" + ComoTexto(P(0)) + ", " + ComoTexto(P(1)) + ", " + ComoTexto(P(2)) + ")", T = Tipo.NVarChar(4000) };
            case "CHARINDEX":
                Args(2, 3);
                return new Ex { S = "tcharindex(" + ComoTexto(P(0)) + ", " + ComoTexto(P(1)) + ", " + (ps.Count == 3 ? P(2).S : "1") + ")", T = Tipo.Int };
            case "ROUND":
                {
                    Args(2, 3);
                    var x = P(0);
                    var n = P(1);
                    if (ps.Count == 3 && P(2).Num != 0) throw NoSoportado(fc, "ROUND with truncation");
                    var t = x.T.Clase == Clase.Text ? Tipo.Float : x.T;
                    return new Ex { S = "round(" + Convertir(x, t) + ", " + n.S + ")", T = t };
                }
            case "ABS":
            case "FLOOR":
            case "CEILING":
                {
                    Args(1);
                    var x = P(0);
                    var t = x.T.Clase == Clase.Text ? Tipo.Float : x.T;
                    return new Ex { S = (nombre == "ABS" ? "abs(" : nombre == "FLOOR" ? "tfloor(" : "tceiling(") + Convertir(x, t) + ")", T = t };
                }
            case "OBJECT_ID":
                {
                    Args(1, 2);
                    var x = P(0);
                    if (x.Lit == null) throw NoSoportado(fc, "OBJECT_ID of an expression");
                    // The optional second argument, the object type in SQL Server, is never read,
                    // and IdObjeto drops any prefix and brackets. OBJECT_ID('x.dbo.T', 'V')
                    // therefore still finds a table T.
                    var id = IdObjeto(x.Lit);
                    return new Ex { S = id?.ToString(Inv) ?? "NULL", T = Tipo.Int, Nulo = id == null };
                }
            case "COL_LENGTH":
                {
                    Args(2);
                    var t = P(0); var c = P(1);
                    if (t.Lit == null || c.Lit == null) throw NoSoportado(fc, "COL_LENGTH of an expression");
                    var col = b.Tabla(t.Lit.Split('.').Last().Trim('[', ']'))?.Buscar(c.Lit);
                    if (col == null) return new Ex { S = "NULL", Nulo = true, T = Tipo.Int };
                    // Every decimal gives 9 and every binary column -1. SQL Server gives 5, 9, 13
                    // or 17 according to a decimal's precision, and the declared length for a
                    // varbinary(n).
                    int largo = col.Tipo.Clase switch { Clase.Text => col.Tipo.Max ? -1 : col.Tipo.Largo * 2, Clase.Bit => 1, Clase.Int => 4, Clase.Binary => -1, Clase.Decimal => 9, _ => 8 };
                    return new Ex { S = largo.ToString(Inv), T = Tipo.Int };
                }
            // last_insert_rowid() gives 0, not NULL, when the connection has inserted nothing, and
            // it ignores IDENT_CURRENT's table argument. @@IDENTITY, SCOPE_IDENTITY() and
            // IDENT_CURRENT('t') therefore all return the connection's last rowid.
            case "SCOPE_IDENTITY":
            case "IDENT_CURRENT":
                return new Ex { S = "last_insert_rowid()", T = Tipo.Decimal(38, 0) };
            case "DB_NAME":
                Args(0);
                return new Ex { S = L(b.Nombre), T = Tipo.NVarChar(128) };
            default:
                throw new ErrorSql(195, $"'{fc.FunctionName.Value}' is not a recognized built-in function name (in the SQL Server stand-in).");
        }
    }
}
