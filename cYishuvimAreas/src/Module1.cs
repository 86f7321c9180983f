/*
 * Loads a tab-separated settlement table from an embedded text resource into a DataTable whose
 * columns are all strings, then exposes it through two DataViews, one sorted by name and one by
 * code. The first line holds the column headers, and the loader copies the first five header names
 * into static fields of modYishuvimData so other code can refer to columns by those fields. The
 * constructor runs the load only when given one fixed string, so the views stay null otherwise.
 */
using Microsoft.VisualBasic;
using System;
using System.Data;
using System.Linq;

namespace cYishuvimAreas
{
    public class cYishuvimAreas
    {
        internal DataTable dtYishuvim;
        public DataView dvYishuvimNames;
        public DataView dvYishuvimCodes;
        public void OpenDtYishuvim()
        {
            string AllText = global::cYishuvimAreas.My.Resources.Resources.Yishuvim_Areas;

            dtYishuvim = ConvertStringToDataTable(AllText);

            // Columns are taken by position, so the resource must list name, code, area name, area
            // code and state in that order.
            modYishuvimData.Yish_Name = dtYishuvim.Columns[0].ColumnName;
            modYishuvimData.Yish_Code = dtYishuvim.Columns[1].ColumnName;
            modYishuvimData.Yish_Area_Name = dtYishuvim.Columns[2].ColumnName;
            modYishuvimData.Yish_Area_Code = dtYishuvim.Columns[3].ColumnName;
            modYishuvimData.Yish_State = dtYishuvim.Columns[4].ColumnName;

            // Both views share the one table; each view's sort lets it be searched on its own key.
            dvYishuvimNames = dtYishuvim.DefaultView;
            dvYishuvimNames.Sort = modYishuvimData.Yish_Name;
            dvYishuvimCodes = new DataView(dtYishuvim);
            dvYishuvimCodes.Sort = modYishuvimData.Yish_Code;
        }

        private DataTable ConvertStringToDataTable(string AllText)
        {
            // An empty or null resource gives no table.
            if ((AllText ?? "") == "" || AllText is null)
            {
                return null;
            }

            var dt = new DataTable();

            // check if file is empty

            string[] AllLines = Strings.Split(AllText, "\r\n");
            if (Information.UBound(AllLines, 1) < 0)
            {
                return null;
            }
            // The header line sets the column count that every data line is later checked against.
            string[] head_row = Strings.Split(AllLines[0], "\t");

            // Create column.
            short i;
            var loopTo = (short)(Information.UBound(head_row, 1));
            for (i = 0; i <= loopTo; i++)
            {
                if ((head_row[i] ?? "") != "" && !(head_row[i] is null))
                {
                    // There can be two identical names
                    if (i > 0 && (head_row[i] ?? "") == (head_row[checked(i - 1)] ?? ""))
                    {
                        head_row[i] += "A";
                    }

                    Type DataType = System.Type.GetType("System.String");
                    dt.Columns.Add(head_row[i], DataType);
                }
            }

            // Convert data from TXT to DataTable
            var loopTo1 = (short)(Information.UBound(AllLines, 1));
            for (i = 1; i <= loopTo1; i++)
            {
                string[] line = Strings.Split(AllLines[i], "\t");
                // The first line with fewer fields than the header ends the load, and any lines
                // after it are ignored. A trailing "\r\n" yields a last empty line, which stops
                // the loop here.
                if (Information.UBound(line, 1) < Information.UBound(head_row, 1))
                {
                    break;
                }

                DataRow row = dt.NewRow();
                short X;
                var loopTo2 = (short)(Information.UBound(head_row, 1));
                for (X = 0; X <= loopTo2; X++)
                {
                    // "^^" stands for an empty field, and "$$" inside a field becomes a line
                    // break.
                    if (line[X] == "^^")
                    {
                        line[X] = "";
                    }
                    line[X]= line[X].Replace("$$", "\r\n");
                    row[X] = line[X];
                }

                dt.Rows.Add(row);
            }

            return dt;
        }

        public cYishuvimAreas(string ps)
        {
            if (ps == "sfjskjfs45395")
            {
                OpenDtYishuvim();
            }
        }
    }

    /// <summary>
    /// Shared constants for states and statuses, plus the column names set by OpenDtYishuvim.
    /// </summary>
    public static class modYishuvimData
    {
        public const bool TestingMode = false;

        public const char State_OK = '0';
        public const char State_Alarm = 'A';
        public const char State_Reida = 'R';
        public const string State_All = "State_All";
        public const string Oref_Yishuvim = "Oref_Yishuvim";

        public const string Get_Oref_alerts = "Get_Oref_alerts";

        // Types of Registration  / Subscription
        public const string Status_Off = "Status_Off";
        public const string Status_On = "Status_On";
        public const string Status_Time_Limited = "Time_Limited";
        public const string Status_Warning = "Status_Warning";
        public const string Status_Forever = "Status_Forever";
        public const string Status_Unregistered = "Status_Unregistered";
        public const string Status_No_File = "Status_No_File";
        public const string One_Minute = "One Minute";
        public const string One_Hour = "One Hour";
        public const string Three_Hours = "Three_Hours";
        public const string One_Day = "One Day";
        public const string One_Day_2 = "Two Days";
        public const string One_Week = "One Week";
        public const string One_Month = "One Month";

        /// <summary>
        /// These stay empty until OpenDtYishuvim has run.
        /// </summary>
        public static string Yish_Name = "";
        public static string Yish_Area_Name = "";
        public static string Yish_Code = "";
        public static string Yish_Area_Code = "";
        public static string Yish_State = "";
    }
}
