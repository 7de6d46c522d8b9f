// Stand-in for the belleLia host program, which is not rebuilt here. It does the host's part for
// the CPT tool add-in and no more: it opens a project, puts the rows of one table in a grid, hands
// the add-in its rules object through Velbelor.CptTool.clsMain.StartClass and prints the outcome.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using belleLia;

namespace BelleliaHost
{
    /// <summary>The grid of the table that the command runs on.</summary>
    public class GridData
    {
        private readonly string[] mFields;

        public GridData(DAO.Database project, string tableName, string where)
        {
            TableName = tableName;
            DAO.Recordset records = project.OpenRecordset("SELECT * FROM " + tableName
                + (string.IsNullOrEmpty(where) ? "" : " WHERE " + where) + " ORDER BY BelleliaRecID");
            mFields = Enumerable.Range(0, records.Fields.Count).Select(i => records.Fields[i].Name).ToArray();
            List<object[]> rows = new List<object[]>();
            for (; !records.EOF; records.MoveNext())
                rows.Add(Enumerable.Range(0, mFields.Length).Select(i => records.Fields[i].Value).ToArray());
            records.Close();
            // First index the field, second the row, from 1; NULL is "".
            DataArray = (object[,])Array.CreateInstance(typeof(object), new[] { mFields.Length, rows.Count }, new[] { 0, 1 });
            for (int row = 1; row <= rows.Count; row++)
                for (int col = 0; col < mFields.Length; col++)
                    DataArray[col, row] = Convert.ToString(rows[row - 1][col], CultureInfo.InvariantCulture);
        }

        public string TableName { get; }
        public object[,] DataArray { get; set; }
        public int ErrorCol { get; set; }
        public int ErrorRow { get; set; }
        public IList<string> FieldNames => mFields;

        /// <summary>The column of the field, -1 when the grid has none.</summary>
        public int FieldCol(string fieldName)
        {
            return Array.FindIndex(mFields, f => string.Equals(f, fieldName, StringComparison.OrdinalIgnoreCase));
        }

        public string DataValue(int col, int row)
        {
            return Convert.ToString(DataArray[col, row], CultureInfo.InvariantCulture);
        }

        /// <summary>Changes a cell as a user would: the row is marked modified by a negative BelleliaRecID.</summary>
        public void SetValue(int row, string fieldName, string value)
        {
            DataArray[FieldCol(fieldName), row] = value;
            int recIdCol = FieldCol("BelleliaRecID");
            DataArray[recIdCol, row] = (-Math.Abs(long.Parse(DataValue(recIdCol, row)))).ToString(CultureInfo.InvariantCulture);
        }

        /// <summary>Writes every row back to the table by its |BelleliaRecID|.</summary>
        public void WriteBack(DAO.Database project)
        {
            int recIdCol = FieldCol("BelleliaRecID");
            string[] fields = mFields.Where((f, col) => col != recIdCol).ToArray();
            for (int row = 1; row <= DataArray.GetUpperBound(1); row++)
            {
                DAO.QueryDef update = project.CreateQueryDef("", "UPDATE " + TableName + " SET "
                    + string.Join(", ", fields.Select(f => f + " = ?")) + " WHERE BelleliaRecID = ?");
                for (int i = 0; i < fields.Length; i++)
                {
                    string value = DataValue(FieldCol(fields[i]), row);
                    update.Parameters[i].Value = value == "" ? null : value;
                }
                long recId = Math.Abs(long.Parse(DataValue(recIdCol, row)));
                update.Parameters[fields.Length].Value = recId;
                update.Execute();
                DataArray[recIdCol, row] = recId.ToString(CultureInfo.InvariantCulture);
            }
        }
    }

    /// <summary>The configuration of the host: the licence holder.</summary>
    public class BelleliaConfig
    {
        public string CompanyName { get; set; } = "";
        public string ClientID { get; set; } = "";
        public string UserName { get; } = Environment.UserName;
    }

    /// <summary>The rules object that the host hands the add-in.</summary>
    public class Rules
    {
        public string ProcedureName { get; set; }
        public bool Success { get; set; }
        public string ErrorMessage { get; set; } = "";
        public short CurrentApplication { get; } = (short)gr_ApplicationCode.gr_AppLogPlot;
        public short CurrentCommand { get; set; }
        public DAO.Database CurrentProject { get; set; }
        public GridData GridData { get; set; }
        public BelleliaConfig BelleliaConfig { get; } = new BelleliaConfig();

        /// <summary>What the file dialog answers; null: the dialog is cancelled.</summary>
        public string SelectedFile { get; set; }

        /// <summary>The project ID field of an enterprise database; null: not enterprise.</summary>
        public string EnterpriseProjectIDField { get; set; }
        public int EnterpriseCurrPrjID { get; set; }

        public bool FileDialogFnB(string psDialogTitle, string psFilter, string psDftExtension, string psInitFolder, string psFileSpec,
                                  FileFlags plFlags, belleLiaFileAction piAction, ref string psFilesSelectedList)
        {
            if (SelectedFile == null)
                return false;
            psFilesSelectedList = SelectedFile;
            return true;
        }

        public bool EnterpriseDB(ref string psProjectIDField, ref string psProjectDescField)
        {
            psProjectIDField = EnterpriseProjectIDField ?? "";
            psProjectDescField = "";
            return EnterpriseProjectIDField != null;
        }
    }

    public static class Host
    {
        /// <summary>Opens a project; one that does not exist is created from the add-in's CptProjectTables.sql.</summary>
        public static DAO.Database OpenProject(string path)
        {
            bool exists = File.Exists(path);
            DAO.Database project = new DAO.Database(path);
            if (!exists)
                project.Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CptTool", "CptProjectTables.sql")));
            return project;
        }

        /// <summary>Runs the procedure in the add-in. Save is the host's save: OnSave, the grid written back, AfterSave.</summary>
        public static bool Run(Rules rules)
        {
            object addInRules = rules;
            Velbelor.CptTool.clsMain addIn = new Velbelor.CptTool.clsMain();
            if (rules.ProcedureName != "Save")
            {
                addIn.StartClass(ref addInRules);
                return rules.Success;
            }
            rules.ProcedureName = "OnSave";
            addIn.StartClass(ref addInRules);
            if (!rules.Success)
                return false;
            rules.GridData.WriteBack(rules.CurrentProject);
            rules.ProcedureName = "AfterSave";
            addIn.StartClass(ref addInRules);
            return rules.Success;
        }

        private static int Main(string[] args)
        {
            if (args.Length < 3)
            {
                Console.Error.WriteLine("usage: BelleliaHost <project.db> <table> <procedure> [--where SQL] [--set ROW,FIELD=VALUE]... "
                    + "[--command N] [--file PATH] [--company TEXT] [--client TEXT]");
                return 2;
            }
            DAO.Database project = OpenProject(args[0]);
            Rules rules = new Rules { ProcedureName = args[2], CurrentProject = project };
            string where = null;
            List<string> sets = new List<string>();
            for (int i = 3; i + 1 < args.Length; i += 2)
            {
                string value = args[i + 1];
                switch (args[i])
                {
                    case "--where": where = value; break;
                    case "--set": sets.Add(value); break;
                    case "--command": rules.CurrentCommand = short.Parse(value); break;
                    case "--file": rules.SelectedFile = value; break;
                    case "--company": rules.BelleliaConfig.CompanyName = value; break;
                    case "--client": rules.BelleliaConfig.ClientID = value; break;
                    default: Console.Error.WriteLine("unknown option " + args[i]); return 2;
                }
            }
            rules.GridData = new GridData(project, args[1], where);
            foreach (string set in sets)
            {
                // ROW,FIELD=VALUE
                int comma = set.IndexOf(','), equals = set.IndexOf('=');
                rules.GridData.SetValue(int.Parse(set.Substring(0, comma)), set.Substring(comma + 1, equals - comma - 1), set.Substring(equals + 1));
            }

            bool success = Run(rules);
            Console.WriteLine("Success: " + success);
            Console.WriteLine("ErrorMessage: " + rules.ErrorMessage);
            Console.WriteLine(string.Join(",", rules.GridData.FieldNames.Select(Csv)));
            for (int row = 1; row <= rules.GridData.DataArray.GetUpperBound(1); row++)
                Console.WriteLine(string.Join(",", Enumerable.Range(0, rules.GridData.FieldNames.Count).Select(col => Csv(rules.GridData.DataValue(col, row)))));
            project.Close();
            return success ? 0 : 1;
        }

        private static string Csv(string value)
        {
            return value.IndexOfAny(new[] { ',', '"', '\n' }) < 0 ? value : "\"" + value.Replace("\"", "\"\"") + "\"";
        }
    }
}
