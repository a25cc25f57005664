/*
 * Holds a chart of discourse clauses in a strongly typed ADO.NET DataSet. A DiscourseChartData
 * root table stores seven integer display-order settings. A Fonts table has three child tables
 * giving name, size and colour for vernacular, transliteration and gloss text. A DiscourseClause
 * table has three child tables, each with six string slots (PreS, Subject, X1, X2, Verb, PostS)
 * for the vernacular, transliteration and gloss lines. InitClass links these tables with hidden
 * auto-increment integer keys, cascading foreign keys and nested relations, so the tree reads and
 * writes as nested XML. Each typed table caches its DataColumn objects in fields, so every path
 * that rebuilds the schema must end with InitVars, which rebinds those fields before any typed row
 * accessor is used.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Runtime.Serialization;
using System.Xml;
using System.Xml.Schema;

namespace DChartHelper
{
	/// <summary>
	/// The root typed DataSet. It has two ways to come into being: the public constructor builds
	/// the schema in code through InitClass, and the serialization constructor rebuilds it from a
	/// stored schema string. Both end with the same cached table and relation fields filled in and
	/// the same SchemaChanged handler attached.
	/// </summary>
	[Serializable]
	[DesignerCategory("code")]
	[ToolboxItem(true)]
	[DebuggerStepThrough]
	public class DiscourseChartDataClass : DataSet
	{
		/// <summary>
		/// Cached references to the nine typed tables. InitClass fills them when it creates the
		/// tables, and InitVars fills them by looking up table names. After deserialization or
		/// ReadXmlSerializable, a field is null if the incoming schema had no table of that name,
		/// and the matching public property then returns null.
		/// </summary>
		private DiscourseChartDataDataTable tableDiscourseChartData;
		private FontsDataTable tableFonts;
		private VernacularFontDataTable tableVernacularFont;
		private TransliterationFontDataTable tableTransliterationFont;
		private GlossFontDataTable tableGlossFont;
		private DiscourseClauseDataTable tableDiscourseClause;
		private VernacularDataTable tableVernacular;
		private TransliterationDataTable tableTransliteration;
		private GlossDataTable tableGloss;
		/// <summary>
		/// Cached references to the eight relations, looked up by name in InitVars. After a schema
		/// is loaded from outside, a field is null when no relation of that name came in with it.
		/// </summary>
		private DataRelation relationFonts_VernacularFont;
		private DataRelation relationFonts_TransliterationFont;
		private DataRelation relationFonts_GlossFont;
		private DataRelation relationDiscourseClause_Vernacular;
		private DataRelation relationDiscourseClause_Transliteration;
		private DataRelation relationDiscourseClause_Gloss;
		private DataRelation relationDiscourseChartData_Fonts;
		private DataRelation relationDiscourseChartData_DiscourseClause;

		/// <summary>
		/// Builds the fixed schema, then subscribes to schema changes. The handler is attached
		/// after InitClass, so none of the tables and relations added during construction reach
		/// SchemaChanged.
		/// </summary>
		public DiscourseChartDataClass()
		{
			InitClass();
			// One handler instance serves both the Tables and the Relations collections. It
			// re-caches the fields only when something is removed.
			CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
			Tables.CollectionChanged += schemaChangedHandler;
			Relations.CollectionChanged += schemaChangedHandler;
		}

		/// <summary>
		/// Runs during binary or SOAP deserialization. The schema is rebuilt first from the stored
		/// XML Schema text, and only then is the row data loaded into it by GetSerializationData.
		/// Reversing that order would leave the data with no typed columns to land in.
		/// </summary>
		protected DiscourseChartDataClass(SerializationInfo info, StreamingContext context)
		{
			// SerializationInfo.GetValue throws if the entry is missing entirely. Only an entry
			// stored as null takes the else branch below.
			string strSchema = (string)info.GetValue("XmlSchema", typeof(string));
			if (strSchema != null)
			{
				// An untyped DataSet is used to stage the schema, so its tables can be inspected
				// by name before typed wrappers are created for them.
				DataSet ds = new DataSet();
				XmlTextReader schemaReader = new XmlTextReader(new StringReader(strSchema));
				// With no resolver, references to external documents inside the stored schema text
				// are not fetched while it is read.
				schemaReader.XmlResolver = null;
				ds.ReadXmlSchema(schemaReader);
				// Each table name the typed set knows about gets a typed wrapper through the copy
				// constructor. The wrapper has no columns yet; the Merge call below adds them. A
				// name that is absent simply leaves that table out.
				if (ds.Tables["DiscourseChartData"] != null)
					Tables.Add(new DiscourseChartDataDataTable(ds.Tables["DiscourseChartData"]));
				if (ds.Tables["Fonts"] != null)
					Tables.Add(new FontsDataTable(ds.Tables["Fonts"]));
				if (ds.Tables["VernacularFont"] != null)
					Tables.Add(new VernacularFontDataTable(ds.Tables["VernacularFont"]));
				if (ds.Tables["TransliterationFont"] != null)
					Tables.Add(new TransliterationFontDataTable(ds.Tables["TransliterationFont"]));
				if (ds.Tables["GlossFont"] != null)
					Tables.Add(new GlossFontDataTable(ds.Tables["GlossFont"]));
				if (ds.Tables["DiscourseClause"] != null)
					Tables.Add(new DiscourseClauseDataTable(ds.Tables["DiscourseClause"]));
				if (ds.Tables["Vernacular"] != null)
					Tables.Add(new VernacularDataTable(ds.Tables["Vernacular"]));
				if (ds.Tables["Transliteration"] != null)
					Tables.Add(new TransliterationDataTable(ds.Tables["Transliteration"]));
				if (ds.Tables["Gloss"] != null)
					Tables.Add(new GlossDataTable(ds.Tables["Gloss"]));
				// Set-level settings are copied from the staged schema so that the typed set
				// matches it. A stored locale or namespace wins over the defaults that InitClass
				// would otherwise set.
				DataSetName = ds.DataSetName;
				Prefix = ds.Prefix;
				Namespace = ds.Namespace;
				Locale = ds.Locale;
				CaseSensitive = ds.CaseSensitive;
				EnforceConstraints = ds.EnforceConstraints;
				// preserveChanges is false, and MissingSchemaAction.Add brings in the columns,
				// constraints and relations of the staged set. A table whose name is not one of
				// the nine is also added, but as a plain DataTable.
				Merge(ds, false, MissingSchemaAction.Add);
				// Rebinds every cached table, column and relation field to the objects that now
				// exist. Without this call, typed row properties would hit null column fields.
				InitVars();
			}
			else
			{
				// With no stored schema, the default schema is built in code, as in the public
				// constructor.
				InitClass();
			}
			// Fills the tables built above with the serialized row data. It has to follow the
			// schema setup in both branches.
			GetSerializationData(info, context);
			// The handler is attached last, as in the public constructor, so the rebuilding steps
			// above never reach SchemaChanged.
			CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
			Tables.CollectionChanged += schemaChangedHandler;
			Relations.CollectionChanged += schemaChangedHandler;
		}

		/// <summary>
		/// Hidden from the designer's property grid while its contents stay serializable. Returns
		/// the cached field, which holds the typed root table or null if no such table was loaded.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public DiscourseChartDataDataTable DiscourseChartData
		{
			get { return tableDiscourseChartData; }
		}

		/// <summary>
		/// Same pattern for the Fonts table. Its single row links the chart to its three font child
		/// tables.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public FontsDataTable Fonts
		{
			get { return tableFonts; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public VernacularFontDataTable VernacularFont
		{
			get { return tableVernacularFont; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TransliterationFontDataTable TransliterationFont
		{
			get { return tableTransliterationFont; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public GlossFontDataTable GlossFont
		{
			get { return tableGlossFont; }
		}

		/// <summary>
		/// Typed access to the clause table. Its rows are parents of the Vernacular,
		/// Transliteration and Gloss tables.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public DiscourseClauseDataTable DiscourseClause
		{
			get { return tableDiscourseClause; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public VernacularDataTable Vernacular
		{
			get { return tableVernacular; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TransliterationDataTable Transliteration
		{
			get { return tableTransliteration; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public GlossDataTable Gloss
		{
			get { return tableGloss; }
		}

		/// <summary>
		/// base.Clone copies the schema into a new instance of this type. InitVars then rebinds the
		/// clone's cached fields to its own tables and relations, so the clone's typed properties
		/// do not point back at this set's objects.
		/// </summary>
		public override DataSet Clone()
		{
			DiscourseChartDataClass cln = (DiscourseChartDataClass)base.Clone();
			cln.InitVars();
			return cln;
		}

		/// <summary>
		/// Returning false stops designer code serialization from writing the Tables collection.
		/// The schema is rebuilt by InitClass instead.
		/// </summary>
		protected override bool ShouldSerializeTables()
		{
			return false;
		}

		/// <summary>
		/// Same as ShouldSerializeTables, but for the Relations collection, which InitClass also
		/// recreates.
		/// </summary>
		protected override bool ShouldSerializeRelations()
		{
			return false;
		}

		/// <summary>
		/// Used when the set is read through IXmlSerializable. It discards the current schema and
		/// data, then repeats the wrap, copy and merge steps of the serialization constructor using
		/// the incoming XML.
		/// </summary>
		protected override void ReadXmlSerializable(XmlReader reader)
		{
			// Reset removes every table and relation. The cached fields stay stale until InitVars
			// runs at the end of this method.
			Reset();
			DataSet ds = new DataSet();
			// ReadXml uses an inline schema if there is one and otherwise infers tables and
			// columns from the elements. An inferred table therefore only gets a typed wrapper
			// when its name matches exactly.
			ds.ReadXml(reader);
			if (ds.Tables["DiscourseChartData"] != null)
				Tables.Add(new DiscourseChartDataDataTable(ds.Tables["DiscourseChartData"]));
			if (ds.Tables["Fonts"] != null)
				Tables.Add(new FontsDataTable(ds.Tables["Fonts"]));
			if (ds.Tables["VernacularFont"] != null)
				Tables.Add(new VernacularFontDataTable(ds.Tables["VernacularFont"]));
			if (ds.Tables["TransliterationFont"] != null)
				Tables.Add(new TransliterationFontDataTable(ds.Tables["TransliterationFont"]));
			if (ds.Tables["GlossFont"] != null)
				Tables.Add(new GlossFontDataTable(ds.Tables["GlossFont"]));
			if (ds.Tables["DiscourseClause"] != null)
				Tables.Add(new DiscourseClauseDataTable(ds.Tables["DiscourseClause"]));
			if (ds.Tables["Vernacular"] != null)
				Tables.Add(new VernacularDataTable(ds.Tables["Vernacular"]));
			if (ds.Tables["Transliteration"] != null)
				Tables.Add(new TransliterationDataTable(ds.Tables["Transliteration"]));
			if (ds.Tables["Gloss"] != null)
				Tables.Add(new GlossDataTable(ds.Tables["Gloss"]));
			DataSetName = ds.DataSetName;
			Prefix = ds.Prefix;
			Namespace = ds.Namespace;
			Locale = ds.Locale;
			CaseSensitive = ds.CaseSensitive;
			EnforceConstraints = ds.EnforceConstraints;
			// Merge adds the columns, relations and rows read above into the typed tables. A table
			// with an unrecognised name is added untyped.
			Merge(ds, false, MissingSchemaAction.Add);
			// Rebinds the cached fields once the merge has settled the final schema.
			InitVars();
		}

		/// <summary>
		/// Produces the schema as an XmlSchema object by round-tripping it through memory: the
		/// current schema is written as XSD text and then parsed back.
		/// </summary>
		protected override XmlSchema GetSchemaSerializable()
		{
			MemoryStream stream = new MemoryStream();
			// A null encoding makes XmlTextWriter write UTF-8 with no encoding attribute.
			WriteXmlSchema(new XmlTextWriter(stream, null));
			// Rewinds to the start, because the writer left the position at the end of the stream.
			// Without this, the reader would see no content.
			stream.Position = 0;
			return XmlSchema.Read(new XmlTextReader(stream), null);
		}

		/// <summary>
		/// Looks up each table by name in the Tables collection and casts it to its typed class.
		/// When the table exists, the table's own InitVars re-reads its column fields. It must run
		/// after any operation that replaces tables, relations or columns.
		/// </summary>
		internal void InitVars()
		{
			// The lookup yields null when no table has this name. The null check then skips the
			// column rebinding, and the property returns null.
			tableDiscourseChartData = (DiscourseChartDataDataTable)Tables["DiscourseChartData"];
			if (tableDiscourseChartData != null)
				tableDiscourseChartData.InitVars();
			tableFonts = (FontsDataTable)Tables["Fonts"];
			if (tableFonts != null)
				tableFonts.InitVars();
			tableVernacularFont = (VernacularFontDataTable)Tables["VernacularFont"];
			if (tableVernacularFont != null)
				tableVernacularFont.InitVars();
			tableTransliterationFont = (TransliterationFontDataTable)Tables["TransliterationFont"];
			if (tableTransliterationFont != null)
				tableTransliterationFont.InitVars();
			tableGlossFont = (GlossFontDataTable)Tables["GlossFont"];
			if (tableGlossFont != null)
				tableGlossFont.InitVars();
			tableDiscourseClause = (DiscourseClauseDataTable)Tables["DiscourseClause"];
			if (tableDiscourseClause != null)
				tableDiscourseClause.InitVars();
			tableVernacular = (VernacularDataTable)Tables["Vernacular"];
			if (tableVernacular != null)
				tableVernacular.InitVars();
			tableTransliteration = (TransliterationDataTable)Tables["Transliteration"];
			if (tableTransliteration != null)
				tableTransliteration.InitVars();
			tableGloss = (GlossDataTable)Tables["Gloss"];
			if (tableGloss != null)
				tableGloss.InitVars();
			// The Relations indexer returns null for a missing name, so each relation field may
			// end up null after an external schema is loaded.
			relationFonts_VernacularFont = Relations["Fonts_VernacularFont"];
			relationFonts_TransliterationFont = Relations["Fonts_TransliterationFont"];
			relationFonts_GlossFont = Relations["Fonts_GlossFont"];
			relationDiscourseClause_Vernacular = Relations["DiscourseClause_Vernacular"];
			relationDiscourseClause_Transliteration = Relations["DiscourseClause_Transliteration"];
			relationDiscourseClause_Gloss = Relations["DiscourseClause_Gloss"];
			relationDiscourseChartData_Fonts = Relations["DiscourseChartData_Fonts"];
			relationDiscourseChartData_DiscourseClause = Relations["DiscourseChartData_DiscourseClause"];
		}

		/// <summary>
		/// Builds the complete default schema. Set-level settings come first, then all nine tables,
		/// then foreign-key constraints, then relations. Constraints and relations refer to
		/// columns, so the tables must already exist when they are created.
		/// </summary>
		private void InitClass()
		{
			// Fixed set name, namespace, US English locale, case-insensitive comparisons and
			// enforced constraints. The serialization paths replace these with stored values when
			// they have them.
			DataSetName = "DiscourseChartDataClass";
			Prefix = "";
			Namespace = "http://schemas.example/computing/schemas/DiscourseChartData.xsd";
			Locale = new CultureInfo("en-US");
			CaseSensitive = false;
			EnforceConstraints = true;
			// Parents are created before their children, though only the constraint and relation
			// steps below depend on all of them being present.
			tableDiscourseChartData = new DiscourseChartDataDataTable();
			Tables.Add(tableDiscourseChartData);
			tableFonts = new FontsDataTable();
			Tables.Add(tableFonts);
			tableVernacularFont = new VernacularFontDataTable();
			Tables.Add(tableVernacularFont);
			tableTransliterationFont = new TransliterationFontDataTable();
			Tables.Add(tableTransliterationFont);
			tableGlossFont = new GlossFontDataTable();
			Tables.Add(tableGlossFont);
			tableDiscourseClause = new DiscourseClauseDataTable();
			Tables.Add(tableDiscourseClause);
			tableVernacular = new VernacularDataTable();
			Tables.Add(tableVernacular);
			tableTransliteration = new TransliterationDataTable();
			Tables.Add(tableTransliteration);
			tableGloss = new GlossDataTable();
			Tables.Add(tableGloss);

			// One variable is reused for the seven constraints. Each constraint goes on the child
			// table, and its parent column is a key that was made unique and primary in that
			// table's InitClass.
			ForeignKeyConstraint fkc;
			// Links each Fonts row to its chart row through DiscourseChartData_Id.
			fkc = new ForeignKeyConstraint("DiscourseChartData_Fonts",
				new DataColumn[] { tableDiscourseChartData.DiscourseChartData_IdColumn },
				new DataColumn[] { tableFonts.DiscourseChartData_IdColumn });
			tableFonts.Constraints.Add(fkc);
			// AcceptRejectRule.None means AcceptChanges or RejectChanges on a parent row are not
			// passed on to its children. The Cascade rules mean that deleting a chart row deletes
			// its Fonts rows, and that changing its key rewrites theirs. For example, a key
			// changing from 0 to 5 makes every linked Fonts row hold 5.
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			// The three Fonts_* constraints tie each font detail row to its Fonts row by Fonts_Id.
			// Deleting a Fonts row therefore also deletes its vernacular, transliteration and
			// gloss font rows.
			fkc = new ForeignKeyConstraint("Fonts_VernacularFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableVernacularFont.Fonts_IdColumn });
			tableVernacularFont.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			fkc = new ForeignKeyConstraint("Fonts_TransliterationFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableTransliterationFont.Fonts_IdColumn });
			tableTransliterationFont.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			fkc = new ForeignKeyConstraint("Fonts_GlossFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableGlossFont.Fonts_IdColumn });
			tableGlossFont.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			// Clauses hang off the chart row. Together with the three constraints below, deleting
			// one chart row cascades through its clauses to every Vernacular, Transliteration and
			// Gloss row under them.
			fkc = new ForeignKeyConstraint("DiscourseChartData_DiscourseClause",
				new DataColumn[] { tableDiscourseChartData.DiscourseChartData_IdColumn },
				new DataColumn[] { tableDiscourseClause.DiscourseChartData_IdColumn });
			tableDiscourseClause.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			// Ties each vernacular line to its clause by DiscourseClause_Id. The Transliteration
			// and Gloss constraints that follow do the same for the other two line tables.
			fkc = new ForeignKeyConstraint("DiscourseClause_Vernacular",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableVernacular.DiscourseClause_IdColumn });
			tableVernacular.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			fkc = new ForeignKeyConstraint("DiscourseClause_Transliteration",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableTransliteration.DiscourseClause_IdColumn });
			tableTransliteration.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			fkc = new ForeignKeyConstraint("DiscourseClause_Gloss",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableGloss.DiscourseClause_IdColumn });
			tableGloss.Constraints.Add(fkc);
			fkc.AcceptRejectRule = AcceptRejectRule.None;
			fkc.DeleteRule = Rule.Cascade;
			fkc.UpdateRule = Rule.Cascade;

			// The relations use the same columns as the constraints above. They are created with
			// createConstraints set to false because those constraints already exist. Nested =
			// true makes child rows appear as XML elements inside their parent's element rather
			// than as top-level siblings.
			relationFonts_VernacularFont = new DataRelation("Fonts_VernacularFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableVernacularFont.Fonts_IdColumn }, false);
			relationFonts_VernacularFont.Nested = true;
			Relations.Add(relationFonts_VernacularFont);

			relationFonts_TransliterationFont = new DataRelation("Fonts_TransliterationFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableTransliterationFont.Fonts_IdColumn }, false);
			relationFonts_TransliterationFont.Nested = true;
			Relations.Add(relationFonts_TransliterationFont);

			relationFonts_GlossFont = new DataRelation("Fonts_GlossFont",
				new DataColumn[] { tableFonts.Fonts_IdColumn },
				new DataColumn[] { tableGlossFont.Fonts_IdColumn }, false);
			relationFonts_GlossFont.Nested = true;
			Relations.Add(relationFonts_GlossFont);

			relationDiscourseClause_Vernacular = new DataRelation("DiscourseClause_Vernacular",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableVernacular.DiscourseClause_IdColumn }, false);
			relationDiscourseClause_Vernacular.Nested = true;
			Relations.Add(relationDiscourseClause_Vernacular);

			relationDiscourseClause_Transliteration = new DataRelation("DiscourseClause_Transliteration",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableTransliteration.DiscourseClause_IdColumn }, false);
			relationDiscourseClause_Transliteration.Nested = true;
			Relations.Add(relationDiscourseClause_Transliteration);

			relationDiscourseClause_Gloss = new DataRelation("DiscourseClause_Gloss",
				new DataColumn[] { tableDiscourseClause.DiscourseClause_IdColumn },
				new DataColumn[] { tableGloss.DiscourseClause_IdColumn }, false);
			relationDiscourseClause_Gloss.Nested = true;
			Relations.Add(relationDiscourseClause_Gloss);

			// The two root relations nest Fonts and DiscourseClause elements inside the chart
			// element, completing a tree of chart, fonts or clause, and detail rows.
			relationDiscourseChartData_Fonts = new DataRelation("DiscourseChartData_Fonts",
				new DataColumn[] { tableDiscourseChartData.DiscourseChartData_IdColumn },
				new DataColumn[] { tableFonts.DiscourseChartData_IdColumn }, false);
			relationDiscourseChartData_Fonts.Nested = true;
			Relations.Add(relationDiscourseChartData_Fonts);

			relationDiscourseChartData_DiscourseClause = new DataRelation("DiscourseChartData_DiscourseClause",
				new DataColumn[] { tableDiscourseChartData.DiscourseChartData_IdColumn },
				new DataColumn[] { tableDiscourseClause.DiscourseChartData_IdColumn }, false);
			relationDiscourseChartData_DiscourseClause.Nested = true;
			Relations.Add(relationDiscourseChartData_DiscourseClause);
		}

		/// <summary>
		/// A private method named ShouldSerialize plus a property name is the ComponentModel hook
		/// for that property. Returning false keeps the designer from persisting the
		/// DiscourseChartData property. The eight similar methods below do the same for the other
		/// table properties.
		/// </summary>
		private bool ShouldSerializeDiscourseChartData()
		{
			return false;
		}

		private bool ShouldSerializeFonts()
		{
			return false;
		}

		private bool ShouldSerializeVernacularFont()
		{
			return false;
		}

		private bool ShouldSerializeTransliterationFont()
		{
			return false;
		}

		private bool ShouldSerializeGlossFont()
		{
			return false;
		}

		private bool ShouldSerializeDiscourseClause()
		{
			return false;
		}

		private bool ShouldSerializeVernacular()
		{
			return false;
		}

		private bool ShouldSerializeTransliteration()
		{
			return false;
		}

		private bool ShouldSerializeGloss()
		{
			return false;
		}

		/// <summary>
		/// Only removals trigger rebinding, so a cached field never keeps pointing at a table or
		/// relation that has left the set. Additions are not picked up here.
		/// </summary>
		private void SchemaChanged(object sender, CollectionChangeEventArgs e)
		{
			if (e.Action == CollectionChangeAction.Remove)
				InitVars();
		}

		/// <summary>
		/// Typed handler signatures, one per table. Each receives the table as sender and a typed
		/// event argument carrying the typed row and the DataRowAction.
		/// </summary>
		public delegate void DiscourseChartDataRowChangeEventHandler(object sender, DiscourseChartDataRowChangeEvent e);
		public delegate void DiscourseClauseRowChangeEventHandler(object sender, DiscourseClauseRowChangeEvent e);
		public delegate void FontsRowChangeEventHandler(object sender, FontsRowChangeEvent e);
		public delegate void GlossFontRowChangeEventHandler(object sender, GlossFontRowChangeEvent e);
		public delegate void GlossRowChangeEventHandler(object sender, GlossRowChangeEvent e);
		public delegate void TransliterationFontRowChangeEventHandler(object sender, TransliterationFontRowChangeEvent e);
		public delegate void TransliterationRowChangeEventHandler(object sender, TransliterationRowChangeEvent e);
		public delegate void VernacularFontRowChangeEventHandler(object sender, VernacularFontRowChangeEvent e);
		public delegate void VernacularRowChangeEventHandler(object sender, VernacularRowChangeEvent e);

		#region DiscourseChartData

		/// <summary>
		/// The root table: seven integer display-order columns, written as XML attributes, plus a
		/// hidden auto-increment key. Its rows are parents of both the Fonts and DiscourseClause
		/// tables.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseChartDataDataTable : DataTable, IEnumerable
		{
			/// <summary>
			/// Column references set by InitClass and refreshed by InitVars. The row accessors read
			/// values through these fields, so they must never be stale.
			/// </summary>
			private DataColumn columnDisplayIndexRef;
			private DataColumn columnDisplayIndexPreS;
			private DataColumn columnDisplayIndexSubject;
			private DataColumn columnDisplayIndexX1;
			private DataColumn columnDisplayIndexX2;
			private DataColumn columnDisplayIndexVerb;
			private DataColumn columnDisplayIndexPostS;
			private DataColumn columnDiscourseChartData_Id;

			/// <summary>
			/// Creates the table with its full column set and primary key. CreateInstance also uses
			/// it when the table is cloned.
			/// </summary>
			internal DiscourseChartDataDataTable() : base("DiscourseChartData")
			{
				InitClass();
			}

			/// <summary>
			/// Used only when wrapping a staged table during deserialization or XML reading. It
			/// adds no columns, because Merge supplies them afterwards. Table settings are copied
			/// only where they differ from the source set's, so matching values stay inherited from
			/// the typed set.
			/// </summary>
			internal DiscourseChartDataDataTable(DataTable table) : base(table.TableName)
			{
				// table.DataSet is assumed non-null here, which holds because callers pass tables
				// taken from a staging DataSet.
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				// Locales are compared through their culture names.
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			/// <summary>
			/// Row count, including rows marked Deleted but not yet accepted, since it reads
			/// Rows.Count.
			/// </summary>
			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			/// <summary>
			/// Internal column accessors used by the typed rows and by the set's InitClass when it
			/// builds constraints and relations.
			/// </summary>
			internal DataColumn DisplayIndexRefColumn
			{
				get { return columnDisplayIndexRef; }
			}

			internal DataColumn DisplayIndexPreSColumn
			{
				get { return columnDisplayIndexPreS; }
			}

			internal DataColumn DisplayIndexSubjectColumn
			{
				get { return columnDisplayIndexSubject; }
			}

			internal DataColumn DisplayIndexX1Column
			{
				get { return columnDisplayIndexX1; }
			}

			internal DataColumn DisplayIndexX2Column
			{
				get { return columnDisplayIndexX2; }
			}

			internal DataColumn DisplayIndexVerbColumn
			{
				get { return columnDisplayIndexVerb; }
			}

			internal DataColumn DisplayIndexPostSColumn
			{
				get { return columnDisplayIndexPostS; }
			}

			internal DataColumn DiscourseChartData_IdColumn
			{
				get { return columnDiscourseChartData_Id; }
			}

			/// <summary>
			/// Positional access that casts to the typed row. An out-of-range index throws from the
			/// underlying Rows collection.
			/// </summary>
			public DiscourseChartDataRow this[int index]
			{
				get { return (DiscourseChartDataRow)Rows[index]; }
			}

			/// <summary>
			/// Typed versions of the four standard row events, raised from the overrides below
			/// after the base events.
			/// </summary>
			public event DiscourseChartDataRowChangeEventHandler DiscourseChartDataRowChanged;
			public event DiscourseChartDataRowChangeEventHandler DiscourseChartDataRowChanging;
			public event DiscourseChartDataRowChangeEventHandler DiscourseChartDataRowDeleted;
			public event DiscourseChartDataRowChangeEventHandler DiscourseChartDataRowDeleting;

			/// <summary>
			/// Adds a row created by NewDiscourseChartDataRow. A row that already belongs to a
			/// table cannot be added again.
			/// </summary>
			public void AddDiscourseChartDataRow(DiscourseChartDataRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Creates, fills and appends a row in one call, and returns the row so callers can
			/// pass it as the parent to the Fonts and DiscourseClause add methods.
			/// </summary>
			public DiscourseChartDataRow AddDiscourseChartDataRow(int DisplayIndexRef, int DisplayIndexPreS,
				int DisplayIndexSubject, int DisplayIndexX1, int DisplayIndexX2, int DisplayIndexVerb,
				int DisplayIndexPostS)
			{
				DiscourseChartDataRow rowDiscourseChartData = (DiscourseChartDataRow)NewRow();
				// ItemArray entries follow the column order set in InitClass. The final null
				// leaves the auto-increment key as generated, so the first row added to an empty
				// table gets key 0, the next 1.
				rowDiscourseChartData.ItemArray = new object[] {
					DisplayIndexRef, DisplayIndexPreS, DisplayIndexSubject, DisplayIndexX1,
					DisplayIndexX2, DisplayIndexVerb, DisplayIndexPostS, null };
				Rows.Add(rowDiscourseChartData);
				return rowDiscourseChartData;
			}

			/// <summary>
			/// Lets a foreach loop run directly over the table, yielding DataRow objects that can
			/// be cast to the typed row.
			/// </summary>
			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			/// <summary>
			/// base.Clone builds the copy through CreateInstance. InitVars then points the copy's
			/// column fields at its own columns.
			/// </summary>
			public override DataTable Clone()
			{
				DiscourseChartDataDataTable cln = (DiscourseChartDataDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			/// <summary>
			/// Makes cloning and copying produce this typed table rather than a plain DataTable.
			/// </summary>
			protected override DataTable CreateInstance()
			{
				return new DiscourseChartDataDataTable();
			}

			/// <summary>
			/// Re-reads each column field by name. A column missing after a merge leaves its field
			/// null.
			/// </summary>
			internal void InitVars()
			{
				columnDisplayIndexRef = Columns["DisplayIndexRef"];
				columnDisplayIndexPreS = Columns["DisplayIndexPreS"];
				columnDisplayIndexSubject = Columns["DisplayIndexSubject"];
				columnDisplayIndexX1 = Columns["DisplayIndexX1"];
				columnDisplayIndexX2 = Columns["DisplayIndexX2"];
				columnDisplayIndexVerb = Columns["DisplayIndexVerb"];
				columnDisplayIndexPostS = Columns["DisplayIndexPostS"];
				columnDiscourseChartData_Id = Columns["DiscourseChartData_Id"];
			}

			/// <summary>
			/// Order matters: every column is added before the unique constraint that refers to the
			/// key.
			/// </summary>
			private void InitClass()
			{
				// MappingType.Attribute writes each display index as an XML attribute of the chart
				// element.
				columnDisplayIndexRef = new DataColumn("DisplayIndexRef", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexRef);
				columnDisplayIndexPreS = new DataColumn("DisplayIndexPreS", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexPreS);
				columnDisplayIndexSubject = new DataColumn("DisplayIndexSubject", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexSubject);
				columnDisplayIndexX1 = new DataColumn("DisplayIndexX1", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexX1);
				columnDisplayIndexX2 = new DataColumn("DisplayIndexX2", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexX2);
				columnDisplayIndexVerb = new DataColumn("DisplayIndexVerb", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexVerb);
				columnDisplayIndexPostS = new DataColumn("DisplayIndexPostS", typeof(int), null, MappingType.Attribute);
				Columns.Add(columnDisplayIndexPostS);
				// MappingType.Hidden keeps the key out of the XML. Nesting expresses the
				// parent-child links in the written XML instead.
				columnDiscourseChartData_Id = new DataColumn("DiscourseChartData_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseChartData_Id);
				// The third argument makes this unique constraint the table's primary key.
				Constraints.Add(new UniqueConstraint("Constraint1",
					new DataColumn[] { columnDiscourseChartData_Id }, true));
				columnDisplayIndexRef.Namespace = "";
				// Defaults 0 to 6 give the order Ref, PreS, Subject, X1, X2, Verb, PostS for a new
				// row. The typed getters return the same numbers when a value is DBNull.
				columnDisplayIndexRef.DefaultValue = 0;
				columnDisplayIndexPreS.Namespace = "";
				columnDisplayIndexPreS.DefaultValue = 1;
				columnDisplayIndexSubject.Namespace = "";
				columnDisplayIndexSubject.DefaultValue = 2;
				columnDisplayIndexX1.Namespace = "";
				columnDisplayIndexX1.DefaultValue = 3;
				columnDisplayIndexX2.Namespace = "";
				columnDisplayIndexX2.DefaultValue = 4;
				columnDisplayIndexVerb.Namespace = "";
				columnDisplayIndexVerb.DefaultValue = 5;
				columnDisplayIndexPostS.Namespace = "";
				columnDisplayIndexPostS.DefaultValue = 6;
				// AutoIncrement uses the default seed 0 and step 1, so keys run 0, 1, 2 in the
				// order rows are created.
				columnDiscourseChartData_Id.AutoIncrement = true;
				columnDiscourseChartData_Id.AllowDBNull = false;
				columnDiscourseChartData_Id.Unique = true;
			}

			/// <summary>
			/// Creates a detached typed row with the defaults and the next key already filled in.
			/// It is not part of the table until AddDiscourseChartDataRow is called.
			/// </summary>
			public DiscourseChartDataRow NewDiscourseChartDataRow()
			{
				return (DiscourseChartDataRow)NewRow();
			}

			/// <summary>
			/// Called by NewRow and by row loading, so every row in this table is a
			/// DiscourseChartDataRow. The casts in this class depend on that.
			/// </summary>
			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new DiscourseChartDataRow(builder);
			}

			/// <summary>
			/// DataTable uses this type when it creates row arrays. That is why GetChildRows
			/// results in the parent row classes can be cast to typed arrays.
			/// </summary>
			protected override Type GetRowType()
			{
				return typeof(DiscourseChartDataRow);
			}

			/// <summary>
			/// The base event runs first, so plain RowChanged subscribers see the change before
			/// typed subscribers do. The typed event is raised only when something has subscribed
			/// to it.
			/// </summary>
			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (DiscourseChartDataRowChanged != null)
					DiscourseChartDataRowChanged(this, new DiscourseChartDataRowChangeEvent((DiscourseChartDataRow)e.Row, e.Action));
			}

			/// <summary>
			/// Raised before a change is committed. A handler that throws here stops the change.
			/// </summary>
			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (DiscourseChartDataRowChanging != null)
					DiscourseChartDataRowChanging(this, new DiscourseChartDataRowChangeEvent((DiscourseChartDataRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (DiscourseChartDataRowDeleted != null)
					DiscourseChartDataRowDeleted(this, new DiscourseChartDataRowChangeEvent((DiscourseChartDataRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (DiscourseChartDataRowDeleting != null)
					DiscourseChartDataRowDeleting(this, new DiscourseChartDataRowChangeEvent((DiscourseChartDataRow)e.Row, e.Action));
			}

			/// <summary>
			/// Removes the row from the collection completely, instead of only marking it Deleted
			/// as DataRow.Delete does.
			/// </summary>
			public void RemoveDiscourseChartDataRow(DiscourseChartDataRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed row for the root table. Its display-index getters never throw on DBNull; each
		/// falls back to its column default.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseChartDataRow : DataRow
		{
			private DiscourseChartDataDataTable tableDiscourseChartData;

			internal DiscourseChartDataRow(DataRowBuilder rb) : base(rb)
			{
				// The owning table is cached once, because the row's table never changes.
				tableDiscourseChartData = (DiscourseChartDataDataTable)Table;
			}

			/// <summary>
			/// Returns 0 when the value is DBNull, the same as the column default, so callers
			/// always get a usable index.
			/// </summary>
			public int DisplayIndexRef
			{
				get
				{
					// For example, after SetDisplayIndexRefNull this getter returns 0 while
					// IsDisplayIndexRefNull reports true.
					if (IsDisplayIndexRefNull())
						return 0;
					return (int)this[tableDiscourseChartData.DisplayIndexRefColumn];
				}
				set { this[tableDiscourseChartData.DisplayIndexRefColumn] = value; }
			}

			/// <summary>
			/// Falls back to 1 on DBNull. Each getter below uses its own column default: Subject 2,
			/// X1 3, X2 4, Verb 5, PostS 6.
			/// </summary>
			public int DisplayIndexPreS
			{
				get
				{
					if (IsDisplayIndexPreSNull())
						return 1;
					return (int)this[tableDiscourseChartData.DisplayIndexPreSColumn];
				}
				set { this[tableDiscourseChartData.DisplayIndexPreSColumn] = value; }
			}

			public int DisplayIndexSubject
			{
				get
				{
					if (IsDisplayIndexSubjectNull())
						return 2;
					return (int)this[tableDiscourseChartData.DisplayIndexSubjectColumn];
				}
				set { this[tableDiscourseChartData.DisplayIndexSubjectColumn] = value; }
			}

			public int DisplayIndexX1
			{
				get
				{
					if (IsDisplayIndexX1Null())
						return 3;
					return (int)this[tableDiscourseChartData.DisplayIndexX1Column];
				}
				set { this[tableDiscourseChartData.DisplayIndexX1Column] = value; }
			}

			public int DisplayIndexX2
			{
				get
				{
					if (IsDisplayIndexX2Null())
						return 4;
					return (int)this[tableDiscourseChartData.DisplayIndexX2Column];
				}
				set { this[tableDiscourseChartData.DisplayIndexX2Column] = value; }
			}

			public int DisplayIndexVerb
			{
				get
				{
					if (IsDisplayIndexVerbNull())
						return 5;
					return (int)this[tableDiscourseChartData.DisplayIndexVerbColumn];
				}
				set { this[tableDiscourseChartData.DisplayIndexVerbColumn] = value; }
			}

			public int DisplayIndexPostS
			{
				get
				{
					if (IsDisplayIndexPostSNull())
						return 6;
					return (int)this[tableDiscourseChartData.DisplayIndexPostSColumn];
				}
				set { this[tableDiscourseChartData.DisplayIndexPostSColumn] = value; }
			}

			/// <summary>
			/// Checks the stored value directly. This is the only way to tell a DBNull from a real
			/// value that equals the fallback.
			/// </summary>
			public bool IsDisplayIndexRefNull()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexRefColumn);
			}

			/// <summary>
			/// Stores DBNull. Later reads through the typed getter still return the default, so a
			/// caller cannot detect the null without IsDisplayIndexRefNull.
			/// </summary>
			public void SetDisplayIndexRefNull()
			{
				this[tableDiscourseChartData.DisplayIndexRefColumn] = Convert.DBNull;
			}

			public bool IsDisplayIndexPreSNull()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexPreSColumn);
			}

			public void SetDisplayIndexPreSNull()
			{
				this[tableDiscourseChartData.DisplayIndexPreSColumn] = Convert.DBNull;
			}

			public bool IsDisplayIndexSubjectNull()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexSubjectColumn);
			}

			public void SetDisplayIndexSubjectNull()
			{
				this[tableDiscourseChartData.DisplayIndexSubjectColumn] = Convert.DBNull;
			}

			public bool IsDisplayIndexX1Null()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexX1Column);
			}

			public void SetDisplayIndexX1Null()
			{
				this[tableDiscourseChartData.DisplayIndexX1Column] = Convert.DBNull;
			}

			public bool IsDisplayIndexX2Null()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexX2Column);
			}

			public void SetDisplayIndexX2Null()
			{
				this[tableDiscourseChartData.DisplayIndexX2Column] = Convert.DBNull;
			}

			public bool IsDisplayIndexVerbNull()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexVerbColumn);
			}

			public void SetDisplayIndexVerbNull()
			{
				this[tableDiscourseChartData.DisplayIndexVerbColumn] = Convert.DBNull;
			}

			public bool IsDisplayIndexPostSNull()
			{
				return IsNull(tableDiscourseChartData.DisplayIndexPostSColumn);
			}

			public void SetDisplayIndexPostSNull()
			{
				this[tableDiscourseChartData.DisplayIndexPostSColumn] = Convert.DBNull;
			}

			/// <summary>
			/// Follows the DiscourseChartData_Fonts relation to the Fonts rows that share this
			/// row's key. The result is empty when there are none.
			/// </summary>
			public FontsRow[] GetFontsRows()
			{
				// The cast succeeds because the Fonts table's GetRowType makes GetChildRows build
				// a FontsRow array.
				return (FontsRow[])GetChildRows(Table.ChildRelations["DiscourseChartData_Fonts"]);
			}

			/// <summary>
			/// Same lookup as GetFontsRows, through the relation to the clause rows whose
			/// DiscourseChartData_Id matches this row's key.
			/// </summary>
			public DiscourseClauseRow[] GetDiscourseClauseRows()
			{
				return (DiscourseClauseRow[])GetChildRows(Table.ChildRelations["DiscourseChartData_DiscourseClause"]);
			}
		}

		/// <summary>
		/// Event argument for the typed chart events. It pairs the row with the DataRowAction, such
		/// as Add, Change or Delete, reported by the base event.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseChartDataRowChangeEvent : EventArgs
		{
			private DiscourseChartDataRow eventRow;
			private DataRowAction eventAction;

			public DiscourseChartDataRowChangeEvent(DiscourseChartDataRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public DiscourseChartDataRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion DiscourseChartData

		#region Fonts

		/// <summary>
		/// A linking table with two hidden integers: its own auto-increment key and its parent
		/// chart key. It has no visible columns and exists to group the three font tables under one
		/// chart.
		/// </summary>
		[DebuggerStepThrough]
		public class FontsDataTable : DataTable, IEnumerable
		{
			private DataColumn columnFonts_Id;
			private DataColumn columnDiscourseChartData_Id;

			internal FontsDataTable() : base("Fonts")
			{
				InitClass();
			}

			/// <summary>
			/// Same wrapping constructor as the other tables. Columns arrive later from Merge.
			/// </summary>
			internal FontsDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn Fonts_IdColumn
			{
				get { return columnFonts_Id; }
			}

			internal DataColumn DiscourseChartData_IdColumn
			{
				get { return columnDiscourseChartData_Id; }
			}

			public FontsRow this[int index]
			{
				get { return (FontsRow)Rows[index]; }
			}

			public event FontsRowChangeEventHandler FontsRowChanged;
			public event FontsRowChangeEventHandler FontsRowChanging;
			public event FontsRowChangeEventHandler FontsRowDeleted;
			public event FontsRowChangeEventHandler FontsRowDeleting;

			/// <summary>
			/// Appends a row from NewFontsRow. The parent link has to be set through the row's
			/// DiscourseChartDataRow property or its key column.
			/// </summary>
			public void AddFontsRow(FontsRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// The parent's eighth column, index 7, is DiscourseChartData_Id, which follows the
			/// seven display-index columns. For a chart row with key 0 the new row becomes {auto
			/// key, 0}. A null parent throws NullReferenceException.
			/// </summary>
			public FontsRow AddFontsRow(DiscourseChartDataRow parentDiscourseChartDataRowByDiscourseChartData_Fonts)
			{
				FontsRow rowFonts = (FontsRow)NewRow();
				rowFonts.ItemArray = new object[] {
					null, parentDiscourseChartDataRowByDiscourseChartData_Fonts[7] };
				Rows.Add(rowFonts);
				return rowFonts;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				FontsDataTable cln = (FontsDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new FontsDataTable();
			}

			internal void InitVars()
			{
				columnFonts_Id = Columns["Fonts_Id"];
				columnDiscourseChartData_Id = Columns["DiscourseChartData_Id"];
			}

			private void InitClass()
			{
				// Both columns are hidden, so a Fonts element carries no attributes of its own and
				// holds only the nested font elements.
				columnFonts_Id = new DataColumn("Fonts_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnFonts_Id);
				// No constraint is declared here. The set's InitClass adds the foreign key that
				// ties this column to the chart key.
				columnDiscourseChartData_Id = new DataColumn("DiscourseChartData_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseChartData_Id);
				Constraints.Add(new UniqueConstraint("Constraint1",
					new DataColumn[] { columnFonts_Id }, true));
				// Keys start at 0 and rise by 1, and each becomes the Fonts_Id that the three font
				// tables point back to.
				columnFonts_Id.AutoIncrement = true;
				columnFonts_Id.AllowDBNull = false;
				columnFonts_Id.Unique = true;
			}

			public FontsRow NewFontsRow()
			{
				return (FontsRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new FontsRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(FontsRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (FontsRowChanged != null)
					FontsRowChanged(this, new FontsRowChangeEvent((FontsRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (FontsRowChanging != null)
					FontsRowChanging(this, new FontsRowChangeEvent((FontsRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (FontsRowDeleted != null)
					FontsRowDeleted(this, new FontsRowChangeEvent((FontsRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (FontsRowDeleting != null)
					FontsRowDeleting(this, new FontsRowChangeEvent((FontsRow)e.Row, e.Action));
			}

			public void RemoveFontsRow(FontsRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed Fonts row with navigation up to the chart and down to the three font detail
		/// tables.
		/// </summary>
		[DebuggerStepThrough]
		public class FontsRow : DataRow
		{
			private FontsDataTable tableFonts;

			internal FontsRow(DataRowBuilder rb) : base(rb)
			{
				tableFonts = (FontsDataTable)Table;
			}

			/// <summary>
			/// Returns null when no chart row has a matching key. The setter copies the given
			/// parent's key into this row through the relation.
			/// </summary>
			public DiscourseChartDataRow DiscourseChartDataRow
			{
				get { return (DiscourseChartDataRow)GetParentRow(Table.ParentRelations["DiscourseChartData_Fonts"]); }
				set { SetParentRow(value, Table.ParentRelations["DiscourseChartData_Fonts"]); }
			}

			/// <summary>
			/// Each getter returns the child rows through the relation of the same name. Each array
			/// may be empty, or hold more than one row, since nothing here limits the count.
			/// </summary>
			public VernacularFontRow[] GetVernacularFontRows()
			{
				return (VernacularFontRow[])GetChildRows(Table.ChildRelations["Fonts_VernacularFont"]);
			}

			public TransliterationFontRow[] GetTransliterationFontRows()
			{
				return (TransliterationFontRow[])GetChildRows(Table.ChildRelations["Fonts_TransliterationFont"]);
			}

			public GlossFontRow[] GetGlossFontRows()
			{
				return (GlossFontRow[])GetChildRows(Table.ChildRelations["Fonts_GlossFont"]);
			}
		}

		/// <summary>
		/// Typed event argument for Fonts row events.
		/// </summary>
		[DebuggerStepThrough]
		public class FontsRowChangeEvent : EventArgs
		{
			private FontsRow eventRow;
			private DataRowAction eventAction;

			public FontsRowChangeEvent(FontsRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public FontsRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion Fonts

		#region VernacularFont

		/// <summary>
		/// Font details for the vernacular line: name and colour as strings and size as a float,
		/// all XML attributes, plus the hidden parent key. It has no key of its own and no default
		/// values.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularFontDataTable : DataTable, IEnumerable
		{
			private DataColumn columnFontName;
			private DataColumn columnFontSize;
			private DataColumn columnFontColor;
			private DataColumn columnFonts_Id;

			internal VernacularFontDataTable() : base("VernacularFont")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor used during deserialization. It copies only the table-level
			/// settings that differ from the staged set.
			/// </summary>
			internal VernacularFontDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn FontNameColumn
			{
				get { return columnFontName; }
			}

			internal DataColumn FontSizeColumn
			{
				get { return columnFontSize; }
			}

			internal DataColumn FontColorColumn
			{
				get { return columnFontColor; }
			}

			internal DataColumn Fonts_IdColumn
			{
				get { return columnFonts_Id; }
			}

			public VernacularFontRow this[int index]
			{
				get { return (VernacularFontRow)Rows[index]; }
			}

			public event VernacularFontRowChangeEventHandler VernacularFontRowChanged;
			public event VernacularFontRowChangeEventHandler VernacularFontRowChanging;
			public event VernacularFontRowChangeEventHandler VernacularFontRowDeleted;
			public event VernacularFontRowChangeEventHandler VernacularFontRowDeleting;

			/// <summary>
			/// Appends a row from NewVernacularFontRow. The Fonts_Id set on the row must match an
			/// existing Fonts row, or the foreign key rejects the row while constraints are
			/// enforced.
			/// </summary>
			public void AddVernacularFontRow(VernacularFontRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Index 0 of a Fonts row is Fonts_Id, its first column, so the new row is linked to
			/// that parent. For a parent with Fonts_Id 2, the ItemArray is {name, size, colour, 2}.
			/// </summary>
			public VernacularFontRow AddVernacularFontRow(string FontName, float FontSize, string FontColor,
				FontsRow parentFontsRowByFonts_VernacularFont)
			{
				VernacularFontRow rowVernacularFont = (VernacularFontRow)NewRow();
				rowVernacularFont.ItemArray = new object[] {
					FontName, FontSize, FontColor, parentFontsRowByFonts_VernacularFont[0] };
				Rows.Add(rowVernacularFont);
				return rowVernacularFont;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				VernacularFontDataTable cln = (VernacularFontDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new VernacularFontDataTable();
			}

			internal void InitVars()
			{
				columnFontName = Columns["FontName"];
				columnFontSize = Columns["FontSize"];
				columnFontColor = Columns["FontColor"];
				columnFonts_Id = Columns["Fonts_Id"];
			}

			private void InitClass()
			{
				columnFontName = new DataColumn("FontName", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontName);
				// Stored as a float, so a size such as 10.5 is kept exactly in memory. In XML it
				// is written as a text attribute.
				columnFontSize = new DataColumn("FontSize", typeof(float), null, MappingType.Attribute);
				Columns.Add(columnFontSize);
				columnFontColor = new DataColumn("FontColor", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontColor);
				// Plain foreign-key column with no auto-increment and no uniqueness, so several
				// rows may share one Fonts parent.
				columnFonts_Id = new DataColumn("Fonts_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnFonts_Id);
				// Empty namespaces keep these attributes unqualified in the written XML.
				columnFontName.Namespace = "";
				columnFontSize.Namespace = "";
				columnFontColor.Namespace = "";
			}

			public VernacularFontRow NewVernacularFontRow()
			{
				return (VernacularFontRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new VernacularFontRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(VernacularFontRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (VernacularFontRowChanged != null)
					VernacularFontRowChanged(this, new VernacularFontRowChangeEvent((VernacularFontRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (VernacularFontRowChanging != null)
					VernacularFontRowChanging(this, new VernacularFontRowChangeEvent((VernacularFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (VernacularFontRowDeleted != null)
					VernacularFontRowDeleted(this, new VernacularFontRowChangeEvent((VernacularFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (VernacularFontRowDeleting != null)
					VernacularFontRowDeleting(this, new VernacularFontRowChangeEvent((VernacularFontRow)e.Row, e.Action));
			}

			public void RemoveVernacularFontRow(VernacularFontRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed vernacular font row. Its getters throw when a value is DBNull, so call the
		/// Is...Null checks first for columns that may be empty.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularFontRow : DataRow
		{
			private VernacularFontDataTable tableVernacularFont;

			internal VernacularFontRow(DataRowBuilder rb) : base(rb)
			{
				tableVernacularFont = (VernacularFontDataTable)Table;
			}

			/// <summary>
			/// Casting DBNull to string throws InvalidCastException. The getter wraps that in
			/// StrongTypingException with the original exception as inner.
			/// </summary>
			public string FontName
			{
				get
				{
					try
					{
						return (string)this[tableVernacularFont.FontNameColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacularFont.FontNameColumn] = value; }
			}

			public float FontSize
			{
				get
				{
					try
					{
						// Unboxing DBNull to float fails in the same way and is wrapped the same
						// way.
						return (float)this[tableVernacularFont.FontSizeColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacularFont.FontSizeColumn] = value; }
			}

			public string FontColor
			{
				get
				{
					try
					{
						return (string)this[tableVernacularFont.FontColorColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacularFont.FontColorColumn] = value; }
			}

			/// <summary>
			/// Parent Fonts row through the Fonts_VernacularFont relation, or null if no Fonts row
			/// has a matching key.
			/// </summary>
			public FontsRow FontsRow
			{
				get { return (FontsRow)GetParentRow(Table.ParentRelations["Fonts_VernacularFont"]); }
				set { SetParentRow(value, Table.ParentRelations["Fonts_VernacularFont"]); }
			}

			/// <summary>
			/// Use this before reading FontName to avoid the StrongTypingException the getter
			/// throws for DBNull.
			/// </summary>
			public bool IsFontNameNull()
			{
				return IsNull(tableVernacularFont.FontNameColumn);
			}

			public void SetFontNameNull()
			{
				this[tableVernacularFont.FontNameColumn] = Convert.DBNull;
			}

			public bool IsFontSizeNull()
			{
				return IsNull(tableVernacularFont.FontSizeColumn);
			}

			public void SetFontSizeNull()
			{
				this[tableVernacularFont.FontSizeColumn] = Convert.DBNull;
			}

			public bool IsFontColorNull()
			{
				return IsNull(tableVernacularFont.FontColorColumn);
			}

			public void SetFontColorNull()
			{
				this[tableVernacularFont.FontColorColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for vernacular font row events.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularFontRowChangeEvent : EventArgs
		{
			private VernacularFontRow eventRow;
			private DataRowAction eventAction;

			public VernacularFontRowChangeEvent(VernacularFontRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public VernacularFontRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion VernacularFont

		#region TransliterationFont

		/// <summary>
		/// Same columns and rules as the vernacular font table, for the transliteration line. It is
		/// tied to Fonts through the Fonts_TransliterationFont constraint and relation.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationFontDataTable : DataTable, IEnumerable
		{
			private DataColumn columnFontName;
			private DataColumn columnFontSize;
			private DataColumn columnFontColor;
			private DataColumn columnFonts_Id;

			internal TransliterationFontDataTable() : base("TransliterationFont")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor for the deserialization and XML-reading paths. Columns come from
			/// Merge.
			/// </summary>
			internal TransliterationFontDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn FontNameColumn
			{
				get { return columnFontName; }
			}

			internal DataColumn FontSizeColumn
			{
				get { return columnFontSize; }
			}

			internal DataColumn FontColorColumn
			{
				get { return columnFontColor; }
			}

			internal DataColumn Fonts_IdColumn
			{
				get { return columnFonts_Id; }
			}

			public TransliterationFontRow this[int index]
			{
				get { return (TransliterationFontRow)Rows[index]; }
			}

			public event TransliterationFontRowChangeEventHandler TransliterationFontRowChanged;
			public event TransliterationFontRowChangeEventHandler TransliterationFontRowChanging;
			public event TransliterationFontRowChangeEventHandler TransliterationFontRowDeleted;
			public event TransliterationFontRowChangeEventHandler TransliterationFontRowDeleting;

			public void AddTransliterationFontRow(TransliterationFontRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Takes the parent's Fonts_Id from index 0 of the Fonts row, as the vernacular version
			/// does.
			/// </summary>
			public TransliterationFontRow AddTransliterationFontRow(string FontName, float FontSize, string FontColor,
				FontsRow parentFontsRowByFonts_TransliterationFont)
			{
				TransliterationFontRow rowTransliterationFont = (TransliterationFontRow)NewRow();
				rowTransliterationFont.ItemArray = new object[] {
					FontName, FontSize, FontColor, parentFontsRowByFonts_TransliterationFont[0] };
				Rows.Add(rowTransliterationFont);
				return rowTransliterationFont;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				TransliterationFontDataTable cln = (TransliterationFontDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new TransliterationFontDataTable();
			}

			internal void InitVars()
			{
				columnFontName = Columns["FontName"];
				columnFontSize = Columns["FontSize"];
				columnFontColor = Columns["FontColor"];
				columnFonts_Id = Columns["Fonts_Id"];
			}

			/// <summary>
			/// Attribute-mapped name, size and colour with empty namespaces, plus a hidden foreign
			/// key with no auto-increment.
			/// </summary>
			private void InitClass()
			{
				columnFontName = new DataColumn("FontName", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontName);
				columnFontSize = new DataColumn("FontSize", typeof(float), null, MappingType.Attribute);
				Columns.Add(columnFontSize);
				columnFontColor = new DataColumn("FontColor", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontColor);
				columnFonts_Id = new DataColumn("Fonts_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnFonts_Id);
				columnFontName.Namespace = "";
				columnFontSize.Namespace = "";
				columnFontColor.Namespace = "";
			}

			public TransliterationFontRow NewTransliterationFontRow()
			{
				return (TransliterationFontRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new TransliterationFontRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(TransliterationFontRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (TransliterationFontRowChanged != null)
					TransliterationFontRowChanged(this, new TransliterationFontRowChangeEvent((TransliterationFontRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (TransliterationFontRowChanging != null)
					TransliterationFontRowChanging(this, new TransliterationFontRowChangeEvent((TransliterationFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (TransliterationFontRowDeleted != null)
					TransliterationFontRowDeleted(this, new TransliterationFontRowChangeEvent((TransliterationFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (TransliterationFontRowDeleting != null)
					TransliterationFontRowDeleting(this, new TransliterationFontRowChangeEvent((TransliterationFontRow)e.Row, e.Action));
			}

			public void RemoveTransliterationFontRow(TransliterationFontRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed transliteration font row. Its getters throw StrongTypingException on DBNull.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationFontRow : DataRow
		{
			private TransliterationFontDataTable tableTransliterationFont;

			internal TransliterationFontRow(DataRowBuilder rb) : base(rb)
			{
				tableTransliterationFont = (TransliterationFontDataTable)Table;
			}

			/// <summary>
			/// Wraps the InvalidCastException raised for DBNull in StrongTypingException, keeping
			/// the original as inner exception.
			/// </summary>
			public string FontName
			{
				get
				{
					try
					{
						return (string)this[tableTransliterationFont.FontNameColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliterationFont.FontNameColumn] = value; }
			}

			public float FontSize
			{
				get
				{
					try
					{
						return (float)this[tableTransliterationFont.FontSizeColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliterationFont.FontSizeColumn] = value; }
			}

			public string FontColor
			{
				get
				{
					try
					{
						return (string)this[tableTransliterationFont.FontColorColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliterationFont.FontColorColumn] = value; }
			}

			/// <summary>
			/// Parent Fonts row through Fonts_TransliterationFont, or null when no parent key
			/// matches.
			/// </summary>
			public FontsRow FontsRow
			{
				get { return (FontsRow)GetParentRow(Table.ParentRelations["Fonts_TransliterationFont"]); }
				set { SetParentRow(value, Table.ParentRelations["Fonts_TransliterationFont"]); }
			}

			public bool IsFontNameNull()
			{
				return IsNull(tableTransliterationFont.FontNameColumn);
			}

			public void SetFontNameNull()
			{
				this[tableTransliterationFont.FontNameColumn] = Convert.DBNull;
			}

			public bool IsFontSizeNull()
			{
				return IsNull(tableTransliterationFont.FontSizeColumn);
			}

			public void SetFontSizeNull()
			{
				this[tableTransliterationFont.FontSizeColumn] = Convert.DBNull;
			}

			public bool IsFontColorNull()
			{
				return IsNull(tableTransliterationFont.FontColorColumn);
			}

			public void SetFontColorNull()
			{
				this[tableTransliterationFont.FontColorColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for transliteration font row events.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationFontRowChangeEvent : EventArgs
		{
			private TransliterationFontRow eventRow;
			private DataRowAction eventAction;

			public TransliterationFontRowChangeEvent(TransliterationFontRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public TransliterationFontRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion TransliterationFont

		#region GlossFont

		/// <summary>
		/// Gloss font details, with the same layout and linking as the other two font tables. Its
		/// parent relation is Fonts_GlossFont.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossFontDataTable : DataTable, IEnumerable
		{
			private DataColumn columnFontName;
			private DataColumn columnFontSize;
			private DataColumn columnFontColor;
			private DataColumn columnFonts_Id;

			internal GlossFontDataTable() : base("GlossFont")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor for staged tables. It adds no columns itself.
			/// </summary>
			internal GlossFontDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn FontNameColumn
			{
				get { return columnFontName; }
			}

			internal DataColumn FontSizeColumn
			{
				get { return columnFontSize; }
			}

			internal DataColumn FontColorColumn
			{
				get { return columnFontColor; }
			}

			internal DataColumn Fonts_IdColumn
			{
				get { return columnFonts_Id; }
			}

			public GlossFontRow this[int index]
			{
				get { return (GlossFontRow)Rows[index]; }
			}

			public event GlossFontRowChangeEventHandler GlossFontRowChanged;
			public event GlossFontRowChangeEventHandler GlossFontRowChanging;
			public event GlossFontRowChangeEventHandler GlossFontRowDeleted;
			public event GlossFontRowChangeEventHandler GlossFontRowDeleting;

			public void AddGlossFontRow(GlossFontRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Index 0 of the parent Fonts row is its key, so a parent with Fonts_Id 0 yields
			/// {name, size, colour, 0}.
			/// </summary>
			public GlossFontRow AddGlossFontRow(string FontName, float FontSize, string FontColor,
				FontsRow parentFontsRowByFonts_GlossFont)
			{
				GlossFontRow rowGlossFont = (GlossFontRow)NewRow();
				rowGlossFont.ItemArray = new object[] {
					FontName, FontSize, FontColor, parentFontsRowByFonts_GlossFont[0] };
				Rows.Add(rowGlossFont);
				return rowGlossFont;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				GlossFontDataTable cln = (GlossFontDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new GlossFontDataTable();
			}

			internal void InitVars()
			{
				columnFontName = Columns["FontName"];
				columnFontSize = Columns["FontSize"];
				columnFontColor = Columns["FontColor"];
				columnFonts_Id = Columns["Fonts_Id"];
			}

			/// <summary>
			/// Same column setup as the vernacular and transliteration font tables, keeping the
			/// three interchangeable in XML.
			/// </summary>
			private void InitClass()
			{
				columnFontName = new DataColumn("FontName", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontName);
				columnFontSize = new DataColumn("FontSize", typeof(float), null, MappingType.Attribute);
				Columns.Add(columnFontSize);
				columnFontColor = new DataColumn("FontColor", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnFontColor);
				columnFonts_Id = new DataColumn("Fonts_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnFonts_Id);
				columnFontName.Namespace = "";
				columnFontSize.Namespace = "";
				columnFontColor.Namespace = "";
			}

			public GlossFontRow NewGlossFontRow()
			{
				return (GlossFontRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new GlossFontRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(GlossFontRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (GlossFontRowChanged != null)
					GlossFontRowChanged(this, new GlossFontRowChangeEvent((GlossFontRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (GlossFontRowChanging != null)
					GlossFontRowChanging(this, new GlossFontRowChangeEvent((GlossFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (GlossFontRowDeleted != null)
					GlossFontRowDeleted(this, new GlossFontRowChangeEvent((GlossFontRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (GlossFontRowDeleting != null)
					GlossFontRowDeleting(this, new GlossFontRowChangeEvent((GlossFontRow)e.Row, e.Action));
			}

			public void RemoveGlossFontRow(GlossFontRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed gloss font row. Values that may be DBNull must be checked with the Is...Null
		/// methods before use.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossFontRow : DataRow
		{
			private GlossFontDataTable tableGlossFont;

			internal GlossFontRow(DataRowBuilder rb) : base(rb)
			{
				tableGlossFont = (GlossFontDataTable)Table;
			}

			public string FontName
			{
				get
				{
					try
					{
						return (string)this[tableGlossFont.FontNameColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGlossFont.FontNameColumn] = value; }
			}

			/// <summary>
			/// Throws StrongTypingException when no size is stored, because unboxing DBNull to
			/// float fails.
			/// </summary>
			public float FontSize
			{
				get
				{
					try
					{
						return (float)this[tableGlossFont.FontSizeColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGlossFont.FontSizeColumn] = value; }
			}

			public string FontColor
			{
				get
				{
					try
					{
						return (string)this[tableGlossFont.FontColorColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGlossFont.FontColorColumn] = value; }
			}

			/// <summary>
			/// Navigates to the owning Fonts row through Fonts_GlossFont. Returns null if there is
			/// no match.
			/// </summary>
			public FontsRow FontsRow
			{
				get { return (FontsRow)GetParentRow(Table.ParentRelations["Fonts_GlossFont"]); }
				set { SetParentRow(value, Table.ParentRelations["Fonts_GlossFont"]); }
			}

			public bool IsFontNameNull()
			{
				return IsNull(tableGlossFont.FontNameColumn);
			}

			public void SetFontNameNull()
			{
				this[tableGlossFont.FontNameColumn] = Convert.DBNull;
			}

			public bool IsFontSizeNull()
			{
				return IsNull(tableGlossFont.FontSizeColumn);
			}

			public void SetFontSizeNull()
			{
				this[tableGlossFont.FontSizeColumn] = Convert.DBNull;
			}

			public bool IsFontColorNull()
			{
				return IsNull(tableGlossFont.FontColorColumn);
			}

			public void SetFontColorNull()
			{
				this[tableGlossFont.FontColorColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for gloss font row events.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossFontRowChangeEvent : EventArgs
		{
			private GlossFontRow eventRow;
			private DataRowAction eventAction;

			public GlossFontRowChangeEvent(GlossFontRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public GlossFontRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion GlossFont

		#region DiscourseClause

		/// <summary>
		/// One row per clause. Ref is an XML attribute and FreeTranslation an element, and the row
		/// has a hidden auto-increment key of its own plus the hidden chart key. The three line
		/// tables below hang off this key.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseClauseDataTable : DataTable, IEnumerable
		{
			private DataColumn columnRef;
			private DataColumn columnFreeTranslation;
			private DataColumn columnDiscourseClause_Id;
			private DataColumn columnDiscourseChartData_Id;

			internal DiscourseClauseDataTable() : base("DiscourseClause")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor used when rebuilding from a stored or read schema.
			/// </summary>
			internal DiscourseClauseDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn RefColumn
			{
				get { return columnRef; }
			}

			internal DataColumn FreeTranslationColumn
			{
				get { return columnFreeTranslation; }
			}

			internal DataColumn DiscourseClause_IdColumn
			{
				get { return columnDiscourseClause_Id; }
			}

			internal DataColumn DiscourseChartData_IdColumn
			{
				get { return columnDiscourseChartData_Id; }
			}

			public DiscourseClauseRow this[int index]
			{
				get { return (DiscourseClauseRow)Rows[index]; }
			}

			public event DiscourseClauseRowChangeEventHandler DiscourseClauseRowChanged;
			public event DiscourseClauseRowChangeEventHandler DiscourseClauseRowChanging;
			public event DiscourseClauseRowChangeEventHandler DiscourseClauseRowDeleted;
			public event DiscourseClauseRowChangeEventHandler DiscourseClauseRowDeleting;

			/// <summary>
			/// Appends a row from NewDiscourseClauseRow. Its DiscourseChartData_Id must match an
			/// existing chart row, or the foreign key rejects the add.
			/// </summary>
			public void AddDiscourseClauseRow(DiscourseClauseRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// The parent chart key comes from index 7 of the chart row. The null at index 2 lets
			/// the clause key auto-generate. For the second clause under chart 0, the row becomes
			/// {ref, translation, 1, 0}, assuming no other clause rows exist.
			/// </summary>
			public DiscourseClauseRow AddDiscourseClauseRow(string Ref, string FreeTranslation,
				DiscourseChartDataRow parentDiscourseChartDataRowByDiscourseChartData_DiscourseClause)
			{
				DiscourseClauseRow rowDiscourseClause = (DiscourseClauseRow)NewRow();
				rowDiscourseClause.ItemArray = new object[] {
					Ref, FreeTranslation, null,
					parentDiscourseChartDataRowByDiscourseChartData_DiscourseClause[7] };
				Rows.Add(rowDiscourseClause);
				return rowDiscourseClause;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				DiscourseClauseDataTable cln = (DiscourseClauseDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new DiscourseClauseDataTable();
			}

			internal void InitVars()
			{
				columnRef = Columns["Ref"];
				columnFreeTranslation = Columns["FreeTranslation"];
				columnDiscourseClause_Id = Columns["DiscourseClause_Id"];
				columnDiscourseChartData_Id = Columns["DiscourseChartData_Id"];
			}

			private void InitClass()
			{
				// Ref is written as an attribute of the clause element. FreeTranslation becomes a
				// child element, so longer text sits as element content.
				columnRef = new DataColumn("Ref", typeof(string), null, MappingType.Attribute);
				Columns.Add(columnRef);
				columnFreeTranslation = new DataColumn("FreeTranslation", typeof(string), null, MappingType.Element);
				Columns.Add(columnFreeTranslation);
				columnDiscourseClause_Id = new DataColumn("DiscourseClause_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseClause_Id);
				columnDiscourseChartData_Id = new DataColumn("DiscourseChartData_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseChartData_Id);
				Constraints.Add(new UniqueConstraint("Constraint1",
					new DataColumn[] { columnDiscourseClause_Id }, true));
				columnRef.Namespace = "";
				// Clause keys start at 0 and rise by 1. The Vernacular, Transliteration and Gloss
				// rows point back to them.
				columnDiscourseClause_Id.AutoIncrement = true;
				columnDiscourseClause_Id.AllowDBNull = false;
				columnDiscourseClause_Id.Unique = true;
			}

			public DiscourseClauseRow NewDiscourseClauseRow()
			{
				return (DiscourseClauseRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new DiscourseClauseRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(DiscourseClauseRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (DiscourseClauseRowChanged != null)
					DiscourseClauseRowChanged(this, new DiscourseClauseRowChangeEvent((DiscourseClauseRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (DiscourseClauseRowChanging != null)
					DiscourseClauseRowChanging(this, new DiscourseClauseRowChangeEvent((DiscourseClauseRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (DiscourseClauseRowDeleted != null)
					DiscourseClauseRowDeleted(this, new DiscourseClauseRowChangeEvent((DiscourseClauseRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (DiscourseClauseRowDeleting != null)
					DiscourseClauseRowDeleting(this, new DiscourseClauseRowChangeEvent((DiscourseClauseRow)e.Row, e.Action));
			}

			public void RemoveDiscourseClauseRow(DiscourseClauseRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed clause row with access to its text values, its parent chart and its three kinds of
		/// line rows.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseClauseRow : DataRow
		{
			private DiscourseClauseDataTable tableDiscourseClause;

			internal DiscourseClauseRow(DataRowBuilder rb) : base(rb)
			{
				tableDiscourseClause = (DiscourseClauseDataTable)Table;
			}

			/// <summary>
			/// Throws StrongTypingException when Ref is DBNull. IsRefNull avoids that.
			/// </summary>
			public string Ref
			{
				get
				{
					try
					{
						return (string)this[tableDiscourseClause.RefColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableDiscourseClause.RefColumn] = value; }
			}

			public string FreeTranslation
			{
				get
				{
					try
					{
						return (string)this[tableDiscourseClause.FreeTranslationColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableDiscourseClause.FreeTranslationColumn] = value; }
			}

			/// <summary>
			/// Parent chart row through DiscourseChartData_DiscourseClause. The setter moves the
			/// clause to another chart by copying that chart's key into this row.
			/// </summary>
			public DiscourseChartDataRow DiscourseChartDataRow
			{
				get { return (DiscourseChartDataRow)GetParentRow(Table.ParentRelations["DiscourseChartData_DiscourseClause"]); }
				set { SetParentRow(value, Table.ParentRelations["DiscourseChartData_DiscourseClause"]); }
			}

			public bool IsRefNull()
			{
				return IsNull(tableDiscourseClause.RefColumn);
			}

			public void SetRefNull()
			{
				this[tableDiscourseClause.RefColumn] = Convert.DBNull;
			}

			public bool IsFreeTranslationNull()
			{
				return IsNull(tableDiscourseClause.FreeTranslationColumn);
			}

			public void SetFreeTranslationNull()
			{
				this[tableDiscourseClause.FreeTranslationColumn] = Convert.DBNull;
			}

			/// <summary>
			/// Each of the three getters returns the lines whose DiscourseClause_Id equals this
			/// clause's key. Nothing enforces exactly one per clause, so an array may be empty or
			/// hold several rows.
			/// </summary>
			public VernacularRow[] GetVernacularRows()
			{
				return (VernacularRow[])GetChildRows(Table.ChildRelations["DiscourseClause_Vernacular"]);
			}

			public TransliterationRow[] GetTransliterationRows()
			{
				return (TransliterationRow[])GetChildRows(Table.ChildRelations["DiscourseClause_Transliteration"]);
			}

			public GlossRow[] GetGlossRows()
			{
				return (GlossRow[])GetChildRows(Table.ChildRelations["DiscourseClause_Gloss"]);
			}
		}

		/// <summary>
		/// Typed event argument for clause row events.
		/// </summary>
		[DebuggerStepThrough]
		public class DiscourseClauseRowChangeEvent : EventArgs
		{
			private DiscourseClauseRow eventRow;
			private DataRowAction eventAction;

			public DiscourseClauseRowChangeEvent(DiscourseClauseRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public DiscourseClauseRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion DiscourseClause

		#region Vernacular

		/// <summary>
		/// The vernacular words of one clause, split into six string slots written as XML elements,
		/// plus the hidden key of the parent clause. The slot names match the six non-Ref
		/// display-index settings of the chart table.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularDataTable : DataTable, IEnumerable
		{
			private DataColumn columnPreS;
			private DataColumn columnSubject;
			private DataColumn columnX1;
			private DataColumn columnX2;
			private DataColumn columnVerb;
			private DataColumn columnPostS;
			private DataColumn columnDiscourseClause_Id;

			internal VernacularDataTable() : base("Vernacular")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor for staged tables. Columns are added by Merge.
			/// </summary>
			internal VernacularDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn PreSColumn
			{
				get { return columnPreS; }
			}

			internal DataColumn SubjectColumn
			{
				get { return columnSubject; }
			}

			internal DataColumn X1Column
			{
				get { return columnX1; }
			}

			internal DataColumn X2Column
			{
				get { return columnX2; }
			}

			internal DataColumn VerbColumn
			{
				get { return columnVerb; }
			}

			internal DataColumn PostSColumn
			{
				get { return columnPostS; }
			}

			internal DataColumn DiscourseClause_IdColumn
			{
				get { return columnDiscourseClause_Id; }
			}

			public VernacularRow this[int index]
			{
				get { return (VernacularRow)Rows[index]; }
			}

			public event VernacularRowChangeEventHandler VernacularRowChanged;
			public event VernacularRowChangeEventHandler VernacularRowChanging;
			public event VernacularRowChangeEventHandler VernacularRowDeleted;
			public event VernacularRowChangeEventHandler VernacularRowDeleting;

			/// <summary>
			/// Appends a row from NewVernacularRow. Its DiscourseClause_Id must match an existing
			/// clause while constraints are enforced.
			/// </summary>
			public void AddVernacularRow(VernacularRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Index 2 of a clause row is DiscourseClause_Id, after Ref and FreeTranslation. A
			/// clause with key 4 gives {PreS, Subject, X1, X2, Verb, PostS, 4}. A null parent
			/// throws NullReferenceException.
			/// </summary>
			public VernacularRow AddVernacularRow(string PreS, string Subject, string X1, string X2,
				string Verb, string PostS, DiscourseClauseRow parentDiscourseClauseRowByDiscourseClause_Vernacular)
			{
				VernacularRow rowVernacular = (VernacularRow)NewRow();
				rowVernacular.ItemArray = new object[] {
					PreS, Subject, X1, X2, Verb, PostS,
					parentDiscourseClauseRowByDiscourseClause_Vernacular[2] };
				Rows.Add(rowVernacular);
				return rowVernacular;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				VernacularDataTable cln = (VernacularDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new VernacularDataTable();
			}

			internal void InitVars()
			{
				columnPreS = Columns["PreS"];
				columnSubject = Columns["Subject"];
				columnX1 = Columns["X1"];
				columnX2 = Columns["X2"];
				columnVerb = Columns["Verb"];
				columnPostS = Columns["PostS"];
				columnDiscourseClause_Id = Columns["DiscourseClause_Id"];
			}

			private void InitClass()
			{
				// Each slot is an element with no default, so an unfilled slot stays DBNull and is
				// left out of the written XML.
				columnPreS = new DataColumn("PreS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPreS);
				columnSubject = new DataColumn("Subject", typeof(string), null, MappingType.Element);
				Columns.Add(columnSubject);
				columnX1 = new DataColumn("X1", typeof(string), null, MappingType.Element);
				Columns.Add(columnX1);
				columnX2 = new DataColumn("X2", typeof(string), null, MappingType.Element);
				Columns.Add(columnX2);
				columnVerb = new DataColumn("Verb", typeof(string), null, MappingType.Element);
				Columns.Add(columnVerb);
				columnPostS = new DataColumn("PostS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPostS);
				// Foreign key only, with no auto-increment or uniqueness. The set's InitClass
				// attaches the constraint and the nested relation.
				columnDiscourseClause_Id = new DataColumn("DiscourseClause_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseClause_Id);
			}

			public VernacularRow NewVernacularRow()
			{
				return (VernacularRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new VernacularRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(VernacularRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (VernacularRowChanged != null)
					VernacularRowChanged(this, new VernacularRowChangeEvent((VernacularRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (VernacularRowChanging != null)
					VernacularRowChanging(this, new VernacularRowChangeEvent((VernacularRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (VernacularRowDeleted != null)
					VernacularRowDeleted(this, new VernacularRowChangeEvent((VernacularRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (VernacularRowDeleting != null)
					VernacularRowDeleting(this, new VernacularRowChangeEvent((VernacularRow)e.Row, e.Action));
			}

			public void RemoveVernacularRow(VernacularRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed vernacular row. All six slot getters throw on DBNull, so check with the matching
		/// Is...Null method first.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularRow : DataRow
		{
			private VernacularDataTable tableVernacular;

			internal VernacularRow(DataRowBuilder rb) : base(rb)
			{
				tableVernacular = (VernacularDataTable)Table;
			}

			/// <summary>
			/// Wraps the failed cast of DBNull to string in StrongTypingException. The other five
			/// slots behave the same way.
			/// </summary>
			public string PreS
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.PreSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.PreSColumn] = value; }
			}

			public string Subject
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.SubjectColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.SubjectColumn] = value; }
			}

			public string X1
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.X1Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.X1Column] = value; }
			}

			public string X2
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.X2Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.X2Column] = value; }
			}

			public string Verb
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.VerbColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.VerbColumn] = value; }
			}

			public string PostS
			{
				get
				{
					try
					{
						return (string)this[tableVernacular.PostSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableVernacular.PostSColumn] = value; }
			}

			/// <summary>
			/// Owning clause through DiscourseClause_Vernacular, or null if the stored key matches
			/// no clause.
			/// </summary>
			public DiscourseClauseRow DiscourseClauseRow
			{
				get { return (DiscourseClauseRow)GetParentRow(Table.ParentRelations["DiscourseClause_Vernacular"]); }
				set { SetParentRow(value, Table.ParentRelations["DiscourseClause_Vernacular"]); }
			}

			/// <summary>
			/// These pairs are the null-safe way to read and clear each slot: test with Is...Null,
			/// and clear with Set...Null, which stores DBNull.
			/// </summary>
			public bool IsPreSNull()
			{
				return IsNull(tableVernacular.PreSColumn);
			}

			public void SetPreSNull()
			{
				this[tableVernacular.PreSColumn] = Convert.DBNull;
			}

			public bool IsSubjectNull()
			{
				return IsNull(tableVernacular.SubjectColumn);
			}

			public void SetSubjectNull()
			{
				this[tableVernacular.SubjectColumn] = Convert.DBNull;
			}

			public bool IsX1Null()
			{
				return IsNull(tableVernacular.X1Column);
			}

			public void SetX1Null()
			{
				this[tableVernacular.X1Column] = Convert.DBNull;
			}

			public bool IsX2Null()
			{
				return IsNull(tableVernacular.X2Column);
			}

			public void SetX2Null()
			{
				this[tableVernacular.X2Column] = Convert.DBNull;
			}

			public bool IsVerbNull()
			{
				return IsNull(tableVernacular.VerbColumn);
			}

			public void SetVerbNull()
			{
				this[tableVernacular.VerbColumn] = Convert.DBNull;
			}

			public bool IsPostSNull()
			{
				return IsNull(tableVernacular.PostSColumn);
			}

			public void SetPostSNull()
			{
				this[tableVernacular.PostSColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for vernacular row events.
		/// </summary>
		[DebuggerStepThrough]
		public class VernacularRowChangeEvent : EventArgs
		{
			private VernacularRow eventRow;
			private DataRowAction eventAction;

			public VernacularRowChangeEvent(VernacularRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public VernacularRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion Vernacular

		#region Transliteration

		/// <summary>
		/// Transliteration of a clause in the same six slots as the vernacular table, linked by
		/// DiscourseClause_Id through DiscourseClause_Transliteration.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationDataTable : DataTable, IEnumerable
		{
			private DataColumn columnPreS;
			private DataColumn columnSubject;
			private DataColumn columnX1;
			private DataColumn columnX2;
			private DataColumn columnVerb;
			private DataColumn columnPostS;
			private DataColumn columnDiscourseClause_Id;

			internal TransliterationDataTable() : base("Transliteration")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor for deserialization. Columns come from the staged table through
			/// Merge.
			/// </summary>
			internal TransliterationDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn PreSColumn
			{
				get { return columnPreS; }
			}

			internal DataColumn SubjectColumn
			{
				get { return columnSubject; }
			}

			internal DataColumn X1Column
			{
				get { return columnX1; }
			}

			internal DataColumn X2Column
			{
				get { return columnX2; }
			}

			internal DataColumn VerbColumn
			{
				get { return columnVerb; }
			}

			internal DataColumn PostSColumn
			{
				get { return columnPostS; }
			}

			internal DataColumn DiscourseClause_IdColumn
			{
				get { return columnDiscourseClause_Id; }
			}

			public TransliterationRow this[int index]
			{
				get { return (TransliterationRow)Rows[index]; }
			}

			public event TransliterationRowChangeEventHandler TransliterationRowChanged;
			public event TransliterationRowChangeEventHandler TransliterationRowChanging;
			public event TransliterationRowChangeEventHandler TransliterationRowDeleted;
			public event TransliterationRowChangeEventHandler TransliterationRowDeleting;

			public void AddTransliterationRow(TransliterationRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Links the row to its clause by copying index 2, the clause key, from the parent row,
			/// exactly as the vernacular add method does.
			/// </summary>
			public TransliterationRow AddTransliterationRow(string PreS, string Subject, string X1, string X2,
				string Verb, string PostS, DiscourseClauseRow parentDiscourseClauseRowByDiscourseClause_Transliteration)
			{
				TransliterationRow rowTransliteration = (TransliterationRow)NewRow();
				rowTransliteration.ItemArray = new object[] {
					PreS, Subject, X1, X2, Verb, PostS,
					parentDiscourseClauseRowByDiscourseClause_Transliteration[2] };
				Rows.Add(rowTransliteration);
				return rowTransliteration;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				TransliterationDataTable cln = (TransliterationDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new TransliterationDataTable();
			}

			internal void InitVars()
			{
				columnPreS = Columns["PreS"];
				columnSubject = Columns["Subject"];
				columnX1 = Columns["X1"];
				columnX2 = Columns["X2"];
				columnVerb = Columns["Verb"];
				columnPostS = Columns["PostS"];
				columnDiscourseClause_Id = Columns["DiscourseClause_Id"];
			}

			/// <summary>
			/// Six element-mapped string slots with no defaults, plus a hidden foreign key with no
			/// auto-increment.
			/// </summary>
			private void InitClass()
			{
				columnPreS = new DataColumn("PreS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPreS);
				columnSubject = new DataColumn("Subject", typeof(string), null, MappingType.Element);
				Columns.Add(columnSubject);
				columnX1 = new DataColumn("X1", typeof(string), null, MappingType.Element);
				Columns.Add(columnX1);
				columnX2 = new DataColumn("X2", typeof(string), null, MappingType.Element);
				Columns.Add(columnX2);
				columnVerb = new DataColumn("Verb", typeof(string), null, MappingType.Element);
				Columns.Add(columnVerb);
				columnPostS = new DataColumn("PostS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPostS);
				columnDiscourseClause_Id = new DataColumn("DiscourseClause_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseClause_Id);
			}

			public TransliterationRow NewTransliterationRow()
			{
				return (TransliterationRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new TransliterationRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(TransliterationRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (TransliterationRowChanged != null)
					TransliterationRowChanged(this, new TransliterationRowChangeEvent((TransliterationRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (TransliterationRowChanging != null)
					TransliterationRowChanging(this, new TransliterationRowChangeEvent((TransliterationRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (TransliterationRowDeleted != null)
					TransliterationRowDeleted(this, new TransliterationRowChangeEvent((TransliterationRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (TransliterationRowDeleting != null)
					TransliterationRowDeleting(this, new TransliterationRowChangeEvent((TransliterationRow)e.Row, e.Action));
			}

			public void RemoveTransliterationRow(TransliterationRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed transliteration row. Any slot left empty reads as a StrongTypingException unless
		/// it is checked first.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationRow : DataRow
		{
			private TransliterationDataTable tableTransliteration;

			internal TransliterationRow(DataRowBuilder rb) : base(rb)
			{
				tableTransliteration = (TransliterationDataTable)Table;
			}

			/// <summary>
			/// Throws StrongTypingException for DBNull. IsPreSNull is the check to use first.
			/// </summary>
			public string PreS
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.PreSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.PreSColumn] = value; }
			}

			public string Subject
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.SubjectColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.SubjectColumn] = value; }
			}

			public string X1
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.X1Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.X1Column] = value; }
			}

			public string X2
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.X2Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.X2Column] = value; }
			}

			public string Verb
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.VerbColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.VerbColumn] = value; }
			}

			public string PostS
			{
				get
				{
					try
					{
						return (string)this[tableTransliteration.PostSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableTransliteration.PostSColumn] = value; }
			}

			/// <summary>
			/// Owning clause through DiscourseClause_Transliteration, or null when no clause has
			/// the stored key.
			/// </summary>
			public DiscourseClauseRow DiscourseClauseRow
			{
				get { return (DiscourseClauseRow)GetParentRow(Table.ParentRelations["DiscourseClause_Transliteration"]); }
				set { SetParentRow(value, Table.ParentRelations["DiscourseClause_Transliteration"]); }
			}

			public bool IsPreSNull()
			{
				return IsNull(tableTransliteration.PreSColumn);
			}

			public void SetPreSNull()
			{
				this[tableTransliteration.PreSColumn] = Convert.DBNull;
			}

			public bool IsSubjectNull()
			{
				return IsNull(tableTransliteration.SubjectColumn);
			}

			public void SetSubjectNull()
			{
				this[tableTransliteration.SubjectColumn] = Convert.DBNull;
			}

			public bool IsX1Null()
			{
				return IsNull(tableTransliteration.X1Column);
			}

			public void SetX1Null()
			{
				this[tableTransliteration.X1Column] = Convert.DBNull;
			}

			public bool IsX2Null()
			{
				return IsNull(tableTransliteration.X2Column);
			}

			public void SetX2Null()
			{
				this[tableTransliteration.X2Column] = Convert.DBNull;
			}

			public bool IsVerbNull()
			{
				return IsNull(tableTransliteration.VerbColumn);
			}

			public void SetVerbNull()
			{
				this[tableTransliteration.VerbColumn] = Convert.DBNull;
			}

			public bool IsPostSNull()
			{
				return IsNull(tableTransliteration.PostSColumn);
			}

			public void SetPostSNull()
			{
				this[tableTransliteration.PostSColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for transliteration row events.
		/// </summary>
		[DebuggerStepThrough]
		public class TransliterationRowChangeEvent : EventArgs
		{
			private TransliterationRow eventRow;
			private DataRowAction eventAction;

			public TransliterationRowChangeEvent(TransliterationRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public TransliterationRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion Transliteration

		#region Gloss

		/// <summary>
		/// Word-by-word glosses of a clause, in the same six slots as the other two line tables,
		/// linked to the clause through DiscourseClause_Gloss.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossDataTable : DataTable, IEnumerable
		{
			private DataColumn columnPreS;
			private DataColumn columnSubject;
			private DataColumn columnX1;
			private DataColumn columnX2;
			private DataColumn columnVerb;
			private DataColumn columnPostS;
			private DataColumn columnDiscourseClause_Id;

			internal GlossDataTable() : base("Gloss")
			{
				InitClass();
			}

			/// <summary>
			/// Wrapper constructor used when a stored or read schema is merged in.
			/// </summary>
			internal GlossDataTable(DataTable table) : base(table.TableName)
			{
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
					CaseSensitive = table.CaseSensitive;
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
					Locale = table.Locale;
				if (table.Namespace != table.DataSet.Namespace)
					Namespace = table.Namespace;
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
				DisplayExpression = table.DisplayExpression;
			}

			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			internal DataColumn PreSColumn
			{
				get { return columnPreS; }
			}

			internal DataColumn SubjectColumn
			{
				get { return columnSubject; }
			}

			internal DataColumn X1Column
			{
				get { return columnX1; }
			}

			internal DataColumn X2Column
			{
				get { return columnX2; }
			}

			internal DataColumn VerbColumn
			{
				get { return columnVerb; }
			}

			internal DataColumn PostSColumn
			{
				get { return columnPostS; }
			}

			internal DataColumn DiscourseClause_IdColumn
			{
				get { return columnDiscourseClause_Id; }
			}

			public GlossRow this[int index]
			{
				get { return (GlossRow)Rows[index]; }
			}

			public event GlossRowChangeEventHandler GlossRowChanged;
			public event GlossRowChangeEventHandler GlossRowChanging;
			public event GlossRowChangeEventHandler GlossRowDeleted;
			public event GlossRowChangeEventHandler GlossRowDeleting;

			public void AddGlossRow(GlossRow row)
			{
				Rows.Add(row);
			}

			/// <summary>
			/// Copies the clause key from index 2 of the parent row. For a clause with key 0, the
			/// last ItemArray entry is 0.
			/// </summary>
			public GlossRow AddGlossRow(string PreS, string Subject, string X1, string X2,
				string Verb, string PostS, DiscourseClauseRow parentDiscourseClauseRowByDiscourseClause_Gloss)
			{
				GlossRow rowGloss = (GlossRow)NewRow();
				rowGloss.ItemArray = new object[] {
					PreS, Subject, X1, X2, Verb, PostS,
					parentDiscourseClauseRowByDiscourseClause_Gloss[2] };
				Rows.Add(rowGloss);
				return rowGloss;
			}

			public IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			public override DataTable Clone()
			{
				GlossDataTable cln = (GlossDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			protected override DataTable CreateInstance()
			{
				return new GlossDataTable();
			}

			internal void InitVars()
			{
				columnPreS = Columns["PreS"];
				columnSubject = Columns["Subject"];
				columnX1 = Columns["X1"];
				columnX2 = Columns["X2"];
				columnVerb = Columns["Verb"];
				columnPostS = Columns["PostS"];
				columnDiscourseClause_Id = Columns["DiscourseClause_Id"];
			}

			/// <summary>
			/// Same element-mapped slots and hidden foreign key as the vernacular and
			/// transliteration tables, so the three line tables share one XML shape.
			/// </summary>
			private void InitClass()
			{
				columnPreS = new DataColumn("PreS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPreS);
				columnSubject = new DataColumn("Subject", typeof(string), null, MappingType.Element);
				Columns.Add(columnSubject);
				columnX1 = new DataColumn("X1", typeof(string), null, MappingType.Element);
				Columns.Add(columnX1);
				columnX2 = new DataColumn("X2", typeof(string), null, MappingType.Element);
				Columns.Add(columnX2);
				columnVerb = new DataColumn("Verb", typeof(string), null, MappingType.Element);
				Columns.Add(columnVerb);
				columnPostS = new DataColumn("PostS", typeof(string), null, MappingType.Element);
				Columns.Add(columnPostS);
				columnDiscourseClause_Id = new DataColumn("DiscourseClause_Id", typeof(int), null, MappingType.Hidden);
				Columns.Add(columnDiscourseClause_Id);
			}

			public GlossRow NewGlossRow()
			{
				return (GlossRow)NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new GlossRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(GlossRow);
			}

			protected override void OnRowChanged(DataRowChangeEventArgs e)
			{
				base.OnRowChanged(e);
				if (GlossRowChanged != null)
					GlossRowChanged(this, new GlossRowChangeEvent((GlossRow)e.Row, e.Action));
			}

			protected override void OnRowChanging(DataRowChangeEventArgs e)
			{
				base.OnRowChanging(e);
				if (GlossRowChanging != null)
					GlossRowChanging(this, new GlossRowChangeEvent((GlossRow)e.Row, e.Action));
			}

			protected override void OnRowDeleted(DataRowChangeEventArgs e)
			{
				base.OnRowDeleted(e);
				if (GlossRowDeleted != null)
					GlossRowDeleted(this, new GlossRowChangeEvent((GlossRow)e.Row, e.Action));
			}

			protected override void OnRowDeleting(DataRowChangeEventArgs e)
			{
				base.OnRowDeleting(e);
				if (GlossRowDeleting != null)
					GlossRowDeleting(this, new GlossRowChangeEvent((GlossRow)e.Row, e.Action));
			}

			public void RemoveGlossRow(GlossRow row)
			{
				Rows.Remove(row);
			}
		}

		/// <summary>
		/// Typed gloss row. Reading an empty slot throws StrongTypingException, so use the
		/// Is...Null checks where slots may be unset.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossRow : DataRow
		{
			private GlossDataTable tableGloss;

			internal GlossRow(DataRowBuilder rb) : base(rb)
			{
				tableGloss = (GlossDataTable)Table;
			}

			/// <summary>
			/// Converts the InvalidCastException from DBNull into StrongTypingException. The
			/// remaining slots follow the same pattern.
			/// </summary>
			public string PreS
			{
				get
				{
					try
					{
						return (string)this[tableGloss.PreSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.PreSColumn] = value; }
			}

			public string Subject
			{
				get
				{
					try
					{
						return (string)this[tableGloss.SubjectColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.SubjectColumn] = value; }
			}

			public string X1
			{
				get
				{
					try
					{
						return (string)this[tableGloss.X1Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.X1Column] = value; }
			}

			public string X2
			{
				get
				{
					try
					{
						return (string)this[tableGloss.X2Column];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.X2Column] = value; }
			}

			public string Verb
			{
				get
				{
					try
					{
						return (string)this[tableGloss.VerbColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.VerbColumn] = value; }
			}

			public string PostS
			{
				get
				{
					try
					{
						return (string)this[tableGloss.PostSColumn];
					}
					catch (InvalidCastException e)
					{
						throw new StrongTypingException("Cannot get value because it is DBNull.", e);
					}
				}
				set { this[tableGloss.PostSColumn] = value; }
			}

			/// <summary>
			/// Owning clause through DiscourseClause_Gloss. The getter returns null when the key
			/// has no match, and the setter reparents the row by copying the new clause's key.
			/// </summary>
			public DiscourseClauseRow DiscourseClauseRow
			{
				get { return (DiscourseClauseRow)GetParentRow(Table.ParentRelations["DiscourseClause_Gloss"]); }
				set { SetParentRow(value, Table.ParentRelations["DiscourseClause_Gloss"]); }
			}

			public bool IsPreSNull()
			{
				return IsNull(tableGloss.PreSColumn);
			}

			public void SetPreSNull()
			{
				this[tableGloss.PreSColumn] = Convert.DBNull;
			}

			public bool IsSubjectNull()
			{
				return IsNull(tableGloss.SubjectColumn);
			}

			public void SetSubjectNull()
			{
				this[tableGloss.SubjectColumn] = Convert.DBNull;
			}

			public bool IsX1Null()
			{
				return IsNull(tableGloss.X1Column);
			}

			public void SetX1Null()
			{
				this[tableGloss.X1Column] = Convert.DBNull;
			}

			public bool IsX2Null()
			{
				return IsNull(tableGloss.X2Column);
			}

			public void SetX2Null()
			{
				this[tableGloss.X2Column] = Convert.DBNull;
			}

			public bool IsVerbNull()
			{
				return IsNull(tableGloss.VerbColumn);
			}

			public void SetVerbNull()
			{
				this[tableGloss.VerbColumn] = Convert.DBNull;
			}

			/// <summary>
			/// IsPostSNull tests for DBNull, and SetPostSNull stores it; the getter then throws
			/// until a string is assigned again.
			/// </summary>
			public bool IsPostSNull()
			{
				return IsNull(tableGloss.PostSColumn);
			}

			public void SetPostSNull()
			{
				this[tableGloss.PostSColumn] = Convert.DBNull;
			}
		}

		/// <summary>
		/// Typed event argument for gloss row events. It carries the GlossRow and the DataRowAction
		/// from the base event.
		/// </summary>
		[DebuggerStepThrough]
		public class GlossRowChangeEvent : EventArgs
		{
			private GlossRow eventRow;
			private DataRowAction eventAction;

			public GlossRowChangeEvent(GlossRow row, DataRowAction action)
			{
				eventRow = row;
				eventAction = action;
			}

			public GlossRow Row
			{
				get { return eventRow; }
			}

			public DataRowAction Action
			{
				get { return eventAction; }
			}
		}

		#endregion Gloss
	}
}
