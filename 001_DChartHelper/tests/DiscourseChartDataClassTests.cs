/*
 * xUnit tests that pin down how the typed DiscourseChartDataClass data set behaves: its typed add
 * calls and parent and child links, null handling, row events, cascading keys, cloning, and round
 * trips through WriteXml/ReadXml, BinaryFormatter and XmlSerializer. BuildChart makes one fixed
 * chart, and AssertChart walks it back through typed calls only. Most tests build with the first
 * helper, change or serialize the set, then check it with the second. Each test makes its own set,
 * so no state passes between tests.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Runtime.Serialization.Formatters.Binary;
using System.Xml.Linq;
using System.Xml.Serialization;
using DChartHelper;
using Xunit;

namespace DChartHelper.Tests
{
	public class DiscourseChartDataClassTests
	{
		/// <summary>
		/// Namespace the written XML elements carry; element lookups must be qualified with it, and
		/// D3 uses it as the default namespace of hand-written input.
		/// </summary>
		private static readonly XNamespace Ns = "http://schemas.example/computing/schemas/DiscourseChartData.xsd";

		/// <summary>
		/// One chart with its fonts and two clauses, the first with all three slot rows and the
		/// second with a vernacular row whose Subject is left empty.
		/// </summary>
		private static DiscourseChartDataClass BuildChart()
		{
			DiscourseChartDataClass ds = new DiscourseChartDataClass();
			// The display indices go in reverse (Ref gets 6, PostS gets 0), so they differ from
			// the 0 to 6 defaults seen in D3 and a swapped or defaulted column fails AssertChart.
			DiscourseChartDataClass.DiscourseChartDataRow chart =
				ds.DiscourseChartData.AddDiscourseChartDataRow(6, 5, 4, 3, 2, 1, 0);
			DiscourseChartDataClass.FontsRow fonts = ds.Fonts.AddFontsRow(chart);
			ds.VernacularFont.AddVernacularFontRow("Charis", 14f, "Black", fonts);
			ds.TransliterationFont.AddTransliterationFontRow("Gentium", 12f, "Blue", fonts);
			ds.GlossFont.AddGlossFontRow("Arial", 10f, "Green", fonts);
			DiscourseChartDataClass.DiscourseClauseRow first =
				ds.DiscourseClause.AddDiscourseClauseRow("1:1", "In the beginning", chart);
			ds.Vernacular.AddVernacularRow("v0", "v1", "v2", "v3", "v4", "v5", first);
			ds.Transliteration.AddTransliterationRow("t0", "t1", "t2", "t3", "t4", "t5", first);
			ds.Gloss.AddGlossRow("g0", "g1", "g2", "g3", "g4", "g5", first);
			DiscourseChartDataClass.DiscourseClauseRow second =
				ds.DiscourseClause.AddDiscourseClauseRow("1:2", "Then", chart);
			// The add call returns the new row, so its Subject can be cleared at once; this gives
			// AssertChart and D4 a known empty cell in the second clause.
			ds.Vernacular.AddVernacularRow("w0", "w1", "w2", "w3", "w4", "w5", second).SetSubjectNull();
			return ds;
		}

		/// <summary>
		/// Checks through the typed calls that every row of BuildChart stands under its parent.
		/// </summary>
		private static void AssertChart(DiscourseChartDataClass ds)
		{
			Assert.IsType<DiscourseChartDataClass>(ds);
			// Assert.Single also proves that no extra chart row came back from a round trip.
			DiscourseChartDataClass.DiscourseChartDataRow chart = Assert.Single(ds.DiscourseChartData.Rows.Cast<DiscourseChartDataClass.DiscourseChartDataRow>());
			Assert.Equal(new[] { 6, 5, 4, 3, 2, 1, 0 }, new[] { chart.DisplayIndexRef, chart.DisplayIndexPreS,
				chart.DisplayIndexSubject, chart.DisplayIndexX1, chart.DisplayIndexX2, chart.DisplayIndexVerb, chart.DisplayIndexPostS });
			DiscourseChartDataClass.FontsRow fonts = Assert.Single(chart.GetFontsRows());
			Assert.Equal("Charis", Assert.Single(fonts.GetVernacularFontRows()).FontName);
			Assert.Equal(12f, Assert.Single(fonts.GetTransliterationFontRows()).FontSize);
			Assert.Equal("Green", Assert.Single(fonts.GetGlossFontRows()).FontColor);
			DiscourseChartDataClass.DiscourseClauseRow[] clauses = chart.GetDiscourseClauseRows();
			// Sorted first so that the check does not depend on the order GetDiscourseClauseRows
			// hands back.
			Assert.Equal(new[] { "1:1", "1:2" }, clauses.Select(c => c.Ref).OrderBy(r => r));
			DiscourseChartDataClass.DiscourseClauseRow first = clauses.Single(c => c.Ref == "1:1");
			Assert.Equal("In the beginning", first.FreeTranslation);
			Assert.Equal("v5", Assert.Single(first.GetVernacularRows()).PostS);
			Assert.Equal("t2", Assert.Single(first.GetTransliterationRows()).X1);
			Assert.Equal("g4", Assert.Single(first.GetGlossRows()).Verb);
			DiscourseChartDataClass.VernacularRow secondSlots = Assert.Single(clauses.Single(c => c.Ref == "1:2").GetVernacularRows());
			Assert.Equal("w0", secondSlots.PreS);
			// An empty slot must stay empty through every round trip, not come back as an empty
			// string.
			Assert.True(secondSlots.IsSubjectNull());
		}

		[Fact]
		public void D1_TypedCallsBuildAndWalkAChart()
		{
			DiscourseChartDataClass ds = BuildChart();
			AssertChart(ds);

			Assert.Equal(2, ds.DiscourseClause.Count);
			DiscourseChartDataClass.DiscourseClauseRow first = ds.DiscourseClause[0];
			DiscourseChartDataClass.DiscourseClauseRow second = ds.DiscourseClause[1];
			// The typed parent properties must return the very row objects held in the tables, not
			// copies.
			Assert.Same(ds.DiscourseChartData[0], first.DiscourseChartDataRow);
			Assert.Same(ds.Fonts[0], ds.GlossFont[0].FontsRow);
			Assert.Same(ds.DiscourseChartData[0], ds.Fonts[0].DiscourseChartDataRow);
			Assert.Same(first, ds.Gloss[0].DiscourseClauseRow);

			DiscourseChartDataClass.GlossRow gloss = ds.Gloss[0];
			// Setting the parent property moves the gloss row: the first clause loses it and the
			// second gains it.
			gloss.DiscourseClauseRow = second;
			Assert.Empty(first.GetGlossRows());
			Assert.Same(gloss, Assert.Single(second.GetGlossRows()));

			// A second chart with the same values is accepted; its rows attach by parent link, so
			// the first chart still counts exactly its own two clauses.
			DiscourseChartDataClass.DiscourseChartDataRow other = ds.DiscourseChartData.AddDiscourseChartDataRow(6, 5, 4, 3, 2, 1, 0);
			DiscourseChartDataClass.FontsRow otherFonts = ds.Fonts.AddFontsRow(other);
			DiscourseChartDataClass.DiscourseClauseRow otherClause = ds.DiscourseClause.AddDiscourseClauseRow("2:1", "Other", other);
			Assert.Same(other, otherFonts.DiscourseChartDataRow);
			Assert.Same(otherClause, Assert.Single(other.GetDiscourseClauseRows()));
			Assert.Equal(2, ds.DiscourseChartData[0].GetDiscourseClauseRows().Length);
		}

		[Fact]
		public void D2_WriteXmlNestsTheRowsAndReadXmlGivesThemBack()
		{
			StringWriter text = new StringWriter();
			BuildChart().WriteXml(text);
			XElement root = XElement.Parse(text.ToString());

			// The hidden key columns are left out of the XML, so the links between rows travel
			// only as element nesting.
			Assert.DoesNotContain("_Id", text.ToString());
			// Fonts and clauses are written inside their chart element rather than beside it under
			// the root.
			XElement chart = Assert.Single(root.Elements(Ns + "DiscourseChartData"));
			Assert.Equal("3", (string)chart.Attribute("DisplayIndexX1"));
			XElement font = chart.Element(Ns + "Fonts").Element(Ns + "TransliterationFont");
			Assert.Equal("Gentium", (string)font.Attribute("FontName"));
			// The float 12f is written as "12", with no fractional part.
			Assert.Equal("12", (string)font.Attribute("FontSize"));
			XElement clause = chart.Elements(Ns + "DiscourseClause").First();
			Assert.Equal("1:1", (string)clause.Attribute("Ref"));
			// Ref is written as an attribute, but FreeTranslation is written as a child element.
			Assert.Equal("In the beginning", (string)clause.Element(Ns + "FreeTranslation"));
			Assert.Equal("t3", (string)clause.Element(Ns + "Transliteration").Element(Ns + "X2"));

			DiscourseChartDataClass loaded = new DiscourseChartDataClass();
			// Reading the nested XML back has to rebuild every parent link from the nesting alone,
			// which AssertChart then walks.
			loaded.ReadXml(new StringReader(text.ToString()));
			AssertChart(loaded);
		}

		[Fact]
		public void D3_ColumnDisplayOrderDefaultsToZeroToSix()
		{
			DiscourseChartDataClass ds = new DiscourseChartDataClass();
			DiscourseChartDataClass.DiscourseChartDataRow fresh = ds.DiscourseChartData.NewDiscourseChartDataRow();
			ds.DiscourseChartData.AddDiscourseChartDataRow(fresh);
			// A row added without any values set still reads as display positions 0 to 6.
			Assert.Equal(new[] { 0, 1, 2, 3, 4, 5, 6 }, DisplayOrder(fresh));

			DiscourseChartDataClass loaded = new DiscourseChartDataClass();
			loaded.ReadXml(new StringReader(
				"<DiscourseChartDataClass xmlns='" + Ns.NamespaceName + "'><DiscourseChartData /></DiscourseChartDataClass>"));
			DiscourseChartDataClass.DiscourseChartDataRow row = loaded.DiscourseChartData[0];
			// ReadXml leaves a missing attribute empty, yet the getter still answers 0 for Ref
			// instead of throwing.
			Assert.True(row.IsDisplayIndexRefNull());
			Assert.Equal(new[] { 0, 1, 2, 3, 4, 5, 6 }, DisplayOrder(row));
		}

		private static int[] DisplayOrder(DiscourseChartDataClass.DiscourseChartDataRow row)
		{
			return new[] { row.DisplayIndexRef, row.DisplayIndexPreS, row.DisplayIndexSubject, row.DisplayIndexX1,
				row.DisplayIndexX2, row.DisplayIndexVerb, row.DisplayIndexPostS };
		}

		[Fact]
		public void D4_EmptyCellsAreReportedAndThrowOnRead()
		{
			DiscourseChartDataClass ds = BuildChart();
			DiscourseChartDataClass.VernacularFontRow font = ds.VernacularFont[0];
			Assert.False(font.IsFontSizeNull());
			font.SetFontSizeNull();
			font.SetFontNameNull();
			Assert.True(font.IsFontSizeNull());
			// Unlike the display indices, the font and text getters throw StrongTypingException on
			// an empty cell.
			Assert.Throws<StrongTypingException>(() => font.FontSize);
			Assert.Throws<StrongTypingException>(() => font.FontName);

			DiscourseChartDataClass.DiscourseClauseRow clause = ds.DiscourseClause[0];
			clause.SetFreeTranslationNull();
			Assert.True(clause.IsFreeTranslationNull());
			Assert.Throws<StrongTypingException>(() => clause.FreeTranslation);
			// This is the second clause's vernacular row, whose Subject BuildChart left empty.
			Assert.Throws<StrongTypingException>(() => ds.Vernacular[1].Subject);

			DiscourseChartDataClass.DiscourseChartDataRow chart = ds.DiscourseChartData[0];
			chart.SetDisplayIndexVerbNull();
			Assert.True(chart.IsDisplayIndexVerbNull());
			// BuildChart stored 1 for Verb; once it is emptied the getter gives 5, the default
			// position, not the old value.
			Assert.Equal(5, chart.DisplayIndexVerb);
		}

		[Fact]
		public void D5_TypedRowEventsHandTheRowAndAction()
		{
			DiscourseChartDataClass ds = BuildChart();
			List<string> seen = new List<string>();
			// Every handler logs the action and the row, so the assertion fixes both the order and
			// the pairing of Changing and Changed, and of Deleting and Deleted.
			ds.DiscourseClause.DiscourseClauseRowChanging += (s, e) => seen.Add("Changing " + e.Action + " " + e.Row.Ref);
			ds.DiscourseClause.DiscourseClauseRowChanged += (s, e) => seen.Add("Changed " + e.Action + " " + e.Row.Ref);
			ds.DiscourseClause.DiscourseClauseRowDeleting += (s, e) => seen.Add("Deleting " + e.Action + " " + e.Row.Ref);
			// A row added and then deleted before AcceptChanges is removed outright and ends
			// Detached, so this handler checks the state instead of reading Ref.
			ds.DiscourseClause.DiscourseClauseRowDeleted += (s, e) => seen.Add("Deleted " + e.Action + " " + (e.Row.RowState == DataRowState.Detached));
			ds.DiscourseClause.AddDiscourseClauseRow("2:1", "Later", ds.DiscourseChartData[0]);
			// Index 2 is the row just added, after BuildChart's two clauses.
			ds.DiscourseClause[2].Ref = "2:2";
			ds.DiscourseClause[2].Delete();
			Assert.Equal(new[] {
				"Changing Add 2:1", "Changed Add 2:1",
				"Changing Change 2:2", "Changed Change 2:2",
				"Deleting Delete 2:2", "Deleted Delete True" }, seen);

			DiscourseChartDataClass.GlossFontRow typed = null;
			// The typed GlossFont event hands over the typed row itself, with no cast needed.
			ds.GlossFont.GlossFontRowChanged += (s, e) => typed = e.Row;
			ds.GlossFont[0].FontSize = 11f;
			Assert.Same(ds.GlossFont[0], typed);
		}

		[Fact]
		public void D6_DeletesAndIdChangesCascadeToChildRows()
		{
			DiscourseChartDataClass ds = BuildChart();
			DiscourseChartDataClass.DiscourseClauseRow first = ds.DiscourseClause[0];
			// Changing the hidden key through the untyped indexer cascades the new value into
			// every child table, and the typed parent link still resolves.
			first["DiscourseClause_Id"] = 40;
			Assert.Equal(40, ds.Vernacular[0]["DiscourseClause_Id"]);
			Assert.Equal(40, ds.Transliteration[0]["DiscourseClause_Id"]);
			Assert.Same(first, ds.Gloss[0].DiscourseClauseRow);

			// Deleting the chart cascades through fonts, clauses and all slot rows; none was ever
			// accepted, so each is removed and every table ends empty.
			ds.DiscourseChartData[0].Delete();
			foreach (DataTable table in ds.Tables)
				Assert.Empty(table.Rows);
		}

		[Fact]
		public void D7_CloneIsTypedAndCopyKeepsRowsAndLinks()
		{
			DiscourseChartDataClass source = BuildChart();
			// Clone copies the typed schema and its relations but no rows, as the zero count
			// shows.
			DiscourseChartDataClass clone = Assert.IsType<DiscourseChartDataClass>(source.Clone());
			Assert.Equal(0, clone.DiscourseClause.Count);
			DiscourseChartDataClass.DiscourseChartDataRow chart = clone.DiscourseChartData.AddDiscourseChartDataRow(0, 1, 2, 3, 4, 5, 6);
			DiscourseChartDataClass.DiscourseClauseRow clause = clone.DiscourseClause.AddDiscourseClauseRow("3:1", "Cloned", chart);
			clone.Gloss.AddGlossRow("a", "b", "c", "d", "e", "f", clause);
			Assert.Equal("f", clone.DiscourseChartData[0].GetDiscourseClauseRows()[0].GetGlossRows()[0].PostS);

			DiscourseChartDataClass.DiscourseClauseDataTable table =
				Assert.IsType<DiscourseChartDataClass.DiscourseClauseDataTable>(source.DiscourseClause.Clone());
			DiscourseChartDataClass.DiscourseClauseRow loose = table.NewDiscourseClauseRow();
			loose.Ref = "4:1";
			table.AddDiscourseClauseRow(loose);
			Assert.Equal("4:1", table[0].Ref);

			// Copy keeps the rows and their links, so the full chart check passes on it.
			AssertChart(Assert.IsType<DiscourseChartDataClass>(source.Copy()));
		}

		[Fact]
		public void D8_BinaryFormatterRoundTripGivesATypedSet()
		{
			MemoryStream stream = new MemoryStream();
#pragma warning disable SYSLIB0011
			BinaryFormatter formatter = new BinaryFormatter();
			formatter.Serialize(stream, BuildChart());
			stream.Position = 0;
			// Deserializing must give back the typed class with its rows and links intact, not a
			// plain DataSet.
			AssertChart((DiscourseChartDataClass)formatter.Deserialize(stream));
#pragma warning restore SYSLIB0011
		}

		[Fact]
		public void D9_XmlSerializerRoundTripGivesATypedSet()
		{
			XmlSerializer serializer = new XmlSerializer(typeof(DiscourseChartDataClass));
			StringWriter text = new StringWriter();
			serializer.Serialize(text, BuildChart());
			DiscourseChartDataClass loaded = (DiscourseChartDataClass)serializer.Deserialize(new StringReader(text.ToString()));
			AssertChart(loaded);
			// After XmlSerializer rebuilds the set, the typed table properties must be wired up
			// again, not left null.
			Assert.NotNull(loaded.Gloss);
		}

		[Fact]
		public void D10_RemovedTableGivesNull()
		{
			DiscourseChartDataClass ds = new DiscourseChartDataClass();
			// A table that a relation or foreign-key constraint still refers to cannot be removed,
			// so the relation goes first, then the constraint, and then the table.
			ds.Relations.Remove("DiscourseClause_Gloss");
			Assert.NotNull(ds.Gloss);
			ds.Gloss.Constraints.Remove("DiscourseClause_Gloss");
			ds.Tables.Remove("Gloss");
			// The typed property gives null once its table is gone, while the other tables stay
			// reachable.
			Assert.Null(ds.Gloss);
			Assert.NotNull(ds.Vernacular);
		}

		[Fact]
		public void ConstraintsRefuseASlotRowWithNoClause()
		{
			DiscourseChartDataClass ds = BuildChart();
			DiscourseChartDataClass.VernacularRow orphan = ds.Vernacular.NewVernacularRow();
			// Key 99 matches no clause, so the foreign-key constraint refuses the add.
			orphan["DiscourseClause_Id"] = 99;
			Assert.Throws<InvalidConstraintException>(() => ds.Vernacular.AddVernacularRow(orphan));
		}
	}
}
