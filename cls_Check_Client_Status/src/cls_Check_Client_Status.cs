/*
 * Builds client-record DataTables whose string columns are named by modVariables, and supplies
 * helpers that fill and move those records: two-digit-year date text conversion, default values
 * for a new row, text file save and load, fetching text over HTTP, and parsing a delimited string
 * into a DataTable. The parser expects an optional table name, then rows split on sNewLine and
 * fields split on sTab, with the first row as headers. It types a column as bool only when every
 * value is true or false. ConvertStrToDate, the URL reader and the file helpers return a fixed
 * fallback instead of throwing on failure.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace cls_Check_Client_Status
{
    public class ClientStatusRequest
    {
    }

    [StandardModule]
    public sealed class modClientStatusRequest
    {
        /// <summary>
        /// Order here sets the column order of every table built by CreateNewTable, and all 15
        /// names become string columns. SetDefaultEvent assigns these same names separately, so a
        /// name added here gets no default there.
        /// </summary>
        public static List<string> allColumns = new List<string>(new string[] { modVariables.cn_Contact_Name, modVariables.cn_Phone_Num, modVariables.cn_client_city, modVariables.cn_client_name, modVariables.cn_client_Serial_Code, modVariables.cn_client_Email, modVariables.cn_Comments, modVariables.cn_client_ID, modVariables.cn_Installer_Name, modVariables.cn_local_ID, modVariables.cn_status, modVariables.cn_installation_date_ymd, modVariables.cn_expiration_date_ymd, modVariables.cn_Service_Right_ymd, modVariables.cn_Service_Right });
        /// <summary>
        /// Returns a table with no rows whose allColumns are all string columns defaulting to empty
        /// text.
        /// </summary>
        public static DataTable CreateNewTable(string NewName)
        {
            DataTable newTable = new DataTable();
            newTable.TableName = NewName;
            AddColumnsToClientsTable( ref newTable) ;
            return newTable;
        }

        /// <summary>
        /// Adds the column only when no column of that name exists, so an existing column keeps its
        /// type and values. A new column is filled with DefaultValue in every existing row, because
        /// rows added before the column would otherwise hold DBNull.
        /// </summary>
        internal static void AddColumnToTable(ref DataTable Dt, string NewColumnName, Type NewType, object DefaultValue)
        {
            if (!Dt.Columns.Contains(NewColumnName))
            {
                Dt.Columns.Add(NewColumnName, NewType);
                // The row count goes through a short. An empty table gives -1 and the loop is
                // skipped, while more than 32768 rows makes the conversion throw.
                short lastRow = Conversions.ToShort(Operators.SubtractObject(Dt.Rows.Count, 1));
                short row = 0;
                while (row <= lastRow)
                {
                    {
                        var dataRow = Dt.Rows[row];
                        dataRow[NewColumnName] = DefaultValue;
                    }

                    checked { row += 1; }
                }
            }
        }

        /// <summary>
        /// Columns whose names already exist are left as they are, so calling this on a partly
        /// built table only adds the missing names.
        /// </summary>
        public static void AddColumnsToClientsTable(ref DataTable DT)
        {
            for (short lastColumn = Conversions.ToShort(Operators.SubtractObject(modClientStatusRequest.allColumns.Count, 1)), i = 0; i <= lastColumn; i += 1)
                AddColumnToTable(ref DT, modClientStatusRequest.allColumns[i], typeof(string), "");
            return;
        }

        /// <summary>
        /// Parses two-digit-year text split on '-' and adds 2000 to the year field. With Order
        /// "ymd" in exact case the fields are year-month-day, so "24-03-15" gives 15 March 2024.
        /// Any other Order reads day-month-year, so "15-3-24" gives the same date. Too few fields,
        /// a non-numeric field or an impossible date all land in the catch and return 9 September
        /// 2999.
        /// </summary>
        public static DateTime ConvertStrToDate(string str, string Order = "dmy")
        {
            DateTime result;
            try
            {
                var A = str.Split('-');
                var B = Order;
                if (Operators.CompareString(B, "ymd", false) == 0)
                    result = new DateTime(checked(2000 + Conversions.ToInteger(A[0])), Conversions.ToInteger(A[1]), Conversions.ToInteger(A[2]));
                else
                    result = new DateTime(checked(2000 + Conversions.ToInteger(A[2])), Conversions.ToInteger(A[1]), Conversions.ToInteger(A[0]));
            }
            catch (Exception Ex)
            {
                result = new DateTime(2999, 9, 9);
            }

            return result;
        }

        /// <summary>
        /// Inverse of ConvertStrToDate, with 2000 taken off the year. For 5 March 2024, "ymd" pads
        /// each field to two digits and gives "24-03-05". Any other Order leaves the fields
        /// unpadded and gives "5-3-24". Both forms parse back to the same date.
        /// </summary>
        internal static string ConvertDateToStr(DateTime selDate, string Order = "dmy")
        {

            string result;
            var A = Order;
            if (Operators.CompareString(A, "ymd", false) == 0)
                result = Strings.Format(Conversions.ToDouble(selDate.Year) - 2000D, "00") + "-" + Strings.Format(selDate.Month, "00") + "-" + Strings.Format(selDate.Day, "00");
            else
                result = selDate.Day + "-" + selDate.Month + "-" + (Conversions.ToDouble(selDate.Year) - 2000D);
            return result;
        }

        /// <summary>
        /// Resets a row to the defaults for a new client: text columns are empty, the installation
        /// date is today, the expiration and service-right dates are one year ahead in "ymd" text,
        /// and Service_Right is the string "True". On 5 March 2024 that gives "24-03-05" and
        /// "25-03-05". The view must expose every named column or the indexer throws.
        /// </summary>
        public static void SetDefaultEvent(ref DataRowView EventRowView)
        {
            var DR = EventRowView;
            DR[modVariables.cn_Contact_Name] = "";
            DR[modVariables.cn_Phone_Num] = "";
            DR[modVariables.cn_client_city] = "";
            DR[modVariables.cn_client_name] = "";
            DR[modVariables.cn_client_Serial_Code] = "";
            DR[modVariables.cn_client_Email] = "";
            DR[modVariables.cn_Comments] = "";
            DR[modVariables.cn_client_ID] = "";
            DR[modVariables.cn_Installer_Name] = "";
            DR[modVariables.cn_local_ID] = "";
            DR[modVariables.cn_status] = "";
            DR[modVariables.cn_installation_date_ymd] = ConvertDateToStr(DateAndTime.Now, "ymd");
            DR[modVariables.cn_expiration_date_ymd] = ConvertDateToStr(DateAndTime.Now.AddYears(1), "ymd");
            DR[modVariables.cn_Service_Right_ymd] = ConvertDateToStr(DateAndTime.Now.AddYears(1), "ymd");
            DR[modVariables.cn_Service_Right] = "True";
            // Clears only the local copy; the caller's EventRowView is not changed.
            DR = null;
            return;
        }

        /// <summary>
        /// Creates or overwrites FileName with Str plus a line break, using the StreamWriter's
        /// default UTF-8 encoding. After an exception the loop repeats only when ShowMsgBox is set
        /// and the user answers Yes. Otherwise, including the default where ShowMsgBox is false,
        /// the error is dropped after one attempt.
        /// </summary>
        internal static void SaveUnicodeTextFile(string FileName, string Str)
        {

            while (true)
            {
                try
                {
                    var fs = new FileStream(FileName, FileMode.Create, FileAccess.Write);

                    var sw = new StreamWriter((Stream)fs);
                    sw.WriteLine(Str);
                    sw.Close();
                    fs.Close();
                    fs = null;
                    break;
                }

                catch (Exception ex)
                {
                    if (modVariables.ShowMsgBox && Interaction.MsgBox(ex.Message + "\r\nSaveUnicodeTextFile\r\n" + FileName + "\r\nTry again?", MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
                    {
                    }
                    else
                    {
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Returns the whole response body for URL, or empty text when creating, sending or reading
        /// the request throws. An empty result therefore cannot tell a failure from an empty body.
        /// </summary>
        public static string GetTextFromUrl(string URL)
        {
            string result;
            try
            {
                var sss = System.Net.WebRequest.Create(URL);

                var fromserver = sss.GetResponse().GetResponseStream();
                var sr = new StreamReader((Stream)fromserver);
                var serverResponse = sr.ReadToEnd();
                result = serverResponse;
            }
            catch (Exception Ex)
            {
                result = "";
            }

            return result;
        }

        /// <summary>
        /// Parses text of the form name&lt;&lt;Table Name&gt;&gt;header&gt;&gt;row&gt;&gt;row, with
        /// the fields of each row joined by "~~". Empty text gives null. It first builds a plain
        /// string table Dt1, then copies it into Dt3 once each column's type is known.
        /// </summary>
        internal static DataTable ConvertStringToDataTable_WithoutTab(string AllText)
        {
            DataTable result;
            if (Operators.CompareString(AllText.ToString(), "", false) == 0)
            {
                result = null;
            }
            else
            {
                var Dt1 = new DataTable();
                {
                    var parts = Strings.Split(AllText, modVariables.SepTableName, -1, CompareMethod.Binary);
                    // The name is taken only when the separator appears exactly once. Otherwise
                    // the whole text, separators included, is split into rows and the table stays
                    // unnamed.
                    if (parts.Length == 2)
                    {
                        Dt1.TableName = parts[0];
                        AllText = parts[1];
                    }
                }

                string[] RowsArr = Strings.Split(AllText, modVariables.sNewLine, -1, CompareMethod.Binary);
                int i;
                if (RowsArr.Length == 0)
                {
                    result = null;
                    return result;
                }

                var sArray = Strings.Split(RowsArr[0], modVariables.sTab, -1, CompareMethod.Binary);
                short columnCount = checked((short)(Information.UBound(sArray, 1) + 1));
                for (i = 1; i <= columnCount; i = checked(i + 1))
                {
                    // A header is renamed only when it equals the one just before it, by appending
                    // "A", so "id~~id" gives columns id and idA.
                    if (i > 1)
                    {
                        if (Operators.CompareString(sArray[i - 1], sArray[checked(i - 2)], false) == 0)
                        {
                            sArray[i - 1] = sArray[checked(i - 1)] + "A";
                        }
                    }

                    Dt1.Columns.Add(sArray[checked(i - 1)], typeof(string));
                }

                short lastLine = checked((short)Information.UBound(RowsArr, 1));
                for (i = 1; i <= lastLine; i = checked(i + 1))
                {
                    var tA = Strings.Split(RowsArr[i], modVariables.sTab, -1, CompareMethod.Binary);
                    // A row with fewer fields than the header stops parsing, so that row and every
                    // later one are dropped. Fields past the header count are ignored.
                    if (Information.UBound(tA, 1) < Information.UBound(sArray, 1))
                        break;
                    DataRow Nr = Dt1.NewRow();
                    short lastField = checked((short)Information.UBound(sArray, 1));
                    for (short j = 0; j <= lastField; j = checked((short)unchecked(j + 1)))
                    {
                        // "^^" marks an empty field and "$$" stands for a line break, so "a$$b"
                        // becomes "a", CRLF, "b".
                        if (Operators.CompareString(tA[j], "^^", false) == 0)
                        {
                            tA[j] = "";
                        }

                        tA[j] = tA[j].Replace("$$", "\r\n");
                        Nr[j] = tA[j];
                    }

                    Dt1.Rows.Add(Nr);
                }

                var Dt3 = new DataTable();
                bool allBoolean;
                // Counts are held in short with checked arithmetic, so more than 32768 rows or
                // columns raise OverflowException.
                short lastColumn = checked((short)(Dt1.Columns.Count - 1));
                short lastRow = checked((short)(Dt1.Rows.Count - 1));

                // Each column is created as string and retyped here while Dt3 still has no rows,
                // because a DataColumn's DataType cannot change once it holds data. Rows are added
                // only after this loop.
                for (i = 0; i <= lastColumn; i = checked(i + 1))
                {
                    Dt3.Columns.Add(Dt1.Columns[i].ColumnName);
                    allBoolean = true;
                    for (short j = 0; j <= lastRow; j = checked((short)unchecked(j + 1)))
                    {
                        {
                            var dataRow = Dt1.Rows[j];
                            bool isTrue = Operators.CompareString(dataRow[i].ToString().ToLower(), "true", false) == 0;
                            // A cell counts as boolean only if it reads "true" or "false" in any
                            // case; one other value in any row keeps the column as string. Once
                            // a non-boolean row is seen, later "false" cells do not restore true.
                            allBoolean = allBoolean & (isTrue | Operators.CompareString(dataRow[i].ToString().ToLower(), "false", false) == 0);
                        }
                    }

                    // An empty table keeps every column as string, since allBoolean stays true
                    // with no rows to test.
                    if (allBoolean & Dt1.Rows.Count > 0)
                        Dt3.Columns[i].DataType = typeof(bool);
                    else
                        Dt3.Columns[i].DataType = typeof(string);
                }

                for (i = 0; i <= lastRow; i = checked(i + 1))
                    Dt3.Rows.Add();
                // Values are copied as text; in a bool column the table converts "True" or "false"
                // into the bool value.
                for (i = 0; i <= lastColumn; i = checked(i + 1))
                {
                    for (short j = 0; j <= lastRow; j = checked((short)unchecked(j + 1)))
                    {
                        var dataRow = Dt1.Rows[j];
                        Dt3.Rows[j][i] = dataRow[i].ToString();
                    }
                }

                Dt3.TableName = Dt1.TableName;

                result = Dt3;
            }

            return result;
        }

        /// <summary>
        /// Reads the whole file as text. FileMode.OpenOrCreate means a missing file does not fail
        /// the read, and the result is empty. Failures follow the same retry rule as
        /// SaveUnicodeTextFile and leave the result empty.
        /// </summary>
        static string OpenUnicodeTextFile(string FileName)
        {
            string result = "";
            while (true)
            {
                try
                {
                    var fs = new FileStream(FileName, FileMode.OpenOrCreate, FileAccess.Read);
                    var sr = new StreamReader((Stream)fs);
                    var s = sr.ReadToEnd();
                    fs.Close();
                    sr.Close();
                    fs = null;
                    result = s;
                    break;
                }

                catch (Exception ex)
                {
                    if (modVariables.ShowMsgBox && Interaction.MsgBox(ex.Message + "\r\n" + FileName + "\r\nTry again?", MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
                    {
                    }
                    else
                    {
                        break;
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Ranks a status name: Status_Forever gives 10, Time_Limited 9, Status_Off 8, and any
        /// other text, including Status_On and Status_Warning, gives 0. Matching is case-sensitive,
        /// and the rank is returned as a boxed int.
        /// </summary>
        internal static object GetNumericValue(string Status)
        {
            object result;
            object argExpression = Status;
            if (Operators.CompareString(Conversions.ToString(argExpression), modVariables.Status_Forever, false) == 0)
            {
                result = 10;
            }
            else if (Operators.CompareString(Conversions.ToString(argExpression), modVariables.Status_Time_Limited, false) == 0)
            {
                result = 9;
            }
            else if (Operators.CompareString(Conversions.ToString(argExpression), modVariables.Status_Off, false) == 0)
            {
                result = 8;
            }
            else
            {
                result = 0;
            }

            return result;
        }

        /// <summary>
        /// A tick is 100 ns, so 10,000,000 ticks make a second. Math.Round rounds halves to the
        /// even number, so 36 hours (1.5 days) gives 2 and 60 hours (2.5 days) also gives 2.
        /// </summary>
        public static int TicksToDays(long Ticks)
        {
            checked { return (int)Math.Round(Ticks / 10000000d / 24d / 3600d); }
        }

        /// <summary>
        /// Rounds to the nearest second with the same half-to-even rule, so 25,000,000 ticks (2.5
        /// s) gives 2.
        /// </summary>
        public static long TicksToSeconds(long Ticks)
        {
            checked { return (long)Math.Round(Ticks / 10000000d); }
        }

        /// <summary>
        /// 900,000,000 ticks is 90 seconds, or 1.5 minutes, and rounds to 2.
        /// </summary>
        public static long TicksToMintues(long Ticks)
        {
            checked { return (long)Math.Round(Ticks / 10000000d / 60d); }
        }
    }

    [StandardModule]
    public sealed class modVariables
    {
        /// <summary>
        /// These three delimiters define the text read by ConvertStringToDataTable_WithoutTab:
        /// field separator, row separator and table-name prefix.
        /// </summary>
        internal const string sTab = "~~";
        internal const string sNewLine = ">>";
        internal const string SepTableName = "<<Table Name>>";
        public const bool TestingMode = false;
        internal static bool inv1;
        internal static System.Net.WebClient webClient = new System.Net.WebClient();
        /// <summary>
        /// False by default, so the file helpers try once and never show a prompt.
        /// </summary>
        internal static bool ShowMsgBox = false;
        /// <summary>
        /// Only Status_Forever, Status_Time_Limited and Status_Off get a nonzero rank in
        /// GetNumericValue.
        /// </summary>
        public const string Status_Off = "Status_Off";
        public const string Status_On = "Status_On";
        public const string Status_Time_Limited = "Time_Limited";
        public const string Status_Warning = "Status_Warning";
        public const string Status_Forever = "Status_Forever";
        public const string Status_Unregistered = "Status_Unregistered";
        public const string Status_No_File = "Status_No_File";
        /// <summary>
        /// Column names for client tables, collected in allColumns; the _ymd columns hold dates as
        /// "yy-mm-dd" text from ConvertDateToStr.
        /// </summary>
        public const string cn_Contact_Name = "Contact_Name";
        public const string cn_Phone_Num = "Phone_Num";
        public const string cn_client_city = "client_city";
        public const string cn_client_name = "client_name";
        public const string cn_client_Serial_Code = "client_serial_code";
        public const string cn_client_Email = "client_Email";
        public const string cn_client_ID = "client_ID";
        public const string cn_Installer_Name = "Installer_Name";
        public const string cn_Comments = "Comments";
        public const string cn_local_ID = "local_ID";
        public const string cn_status = "status";
        public const string cn_Service_Right = "Service_Right";
        public const string cn_installation_date_ymd = "installation_date_ymd";
        public const string cn_expiration_date_ymd = "expiration_date_ymd";
        public const string cn_Service_Right_ymd = "Service_Right_ymd";
        public const string One_Minute = "One Minute";
        public const string One_Hour = "One Hour";
        public const string Three_Hours = "Three_Hours";
        public const string One_Day = "One Day";
        public const string One_Day_2 = "Two Days";
        public const string One_Week = "One Week";
        public const string One_Month = "One Month";
        /// <summary>
        /// Holds the same text as cn_local_ID.
        /// </summary>
        public static string Sort_Column_Name = "local_ID";
        public static string Cities_Filter = "";
    }
}
