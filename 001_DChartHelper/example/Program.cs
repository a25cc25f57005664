using System;
using DChartHelper;

namespace DChartHelper.Example
{
	/// <summary>
	/// Loads the chart file named on the command line and prints each clause with its vernacular
	/// slots. An empty slot prints as an empty cell.
	/// </summary>
	internal static class Program
	{
		private static int Main(string[] args)
		{
			if (args.Length != 1)
			{
				Console.Error.WriteLine("usage: DChartHelper.Example CHART.xml");
				return 2;
			}
			DiscourseChartDataClass chart = new DiscourseChartDataClass();
			chart.ReadXml(args[0]);
			foreach (DiscourseChartDataClass.DiscourseClauseRow clause in chart.DiscourseClause)
			{
				Console.WriteLine("{0}: {1}", clause.IsRefNull() ? "" : clause.Ref,
					clause.IsFreeTranslationNull() ? "" : clause.FreeTranslation);
				foreach (DiscourseChartDataClass.VernacularRow slots in clause.GetVernacularRows())
				{
					Console.WriteLine("  PreS=[{0}] Subject=[{1}] X1=[{2}] X2=[{3}] Verb=[{4}] PostS=[{5}]",
						slots.IsPreSNull() ? "" : slots.PreS,
						slots.IsSubjectNull() ? "" : slots.Subject,
						slots.IsX1Null() ? "" : slots.X1,
						slots.IsX2Null() ? "" : slots.X2,
						slots.IsVerbNull() ? "" : slots.Verb,
						slots.IsPostSNull() ? "" : slots.PostS);
				}
			}
			return 0;
		}
	}
}
