/*
 * Tests the client-status helpers: date text in both field orders, the empty client table and its
 * default row, the delimited text format read into a DataTable, and turning ticks into days.
 */
using System;
using System.Data;
using cls_Check_Client_Status;
using Xunit;

public class ClientStatusTests
{
    [Fact]
    public void DatesConvertInBothOrdersAndBadTextGivesTheSentinel()
    {
        var d = new DateTime(2024, 3, 15);
        Assert.Equal("24-03-15", modClientStatusRequest.ConvertDateToStr(d, "ymd"));
        // ymd keeps two digits per field but dmy drops leading zeros, and ConvertStrToDate with no
        // order reads day-month-year text.
        Assert.Equal("15-3-24", modClientStatusRequest.ConvertDateToStr(d, "dmy"));
        Assert.Equal(d, modClientStatusRequest.ConvertStrToDate("24-03-15", "ymd"));
        Assert.Equal(d, modClientStatusRequest.ConvertStrToDate("15-3-24"));
        // Unreadable or null text yields the 9 Sep 2999 sentinel instead of throwing.
        Assert.Equal(new DateTime(2999, 9, 9), modClientStatusRequest.ConvertStrToDate("not a date", "ymd"));
        Assert.Equal(new DateTime(2999, 9, 9), modClientStatusRequest.ConvertStrToDate(null));
    }

    [Fact]
    public void NewTableHasTheClientColumnsAndTheDefaultRecordFillsThem()
    {
        DataTable dt = modClientStatusRequest.CreateNewTable("Clients");
        Assert.Equal("Clients", dt.TableName);
        Assert.Equal(modClientStatusRequest.allColumns.Count, dt.Columns.Count);
        foreach (var name in modClientStatusRequest.allColumns)
            Assert.Equal(typeof(string), dt.Columns[name].DataType);

        // The default row is expected to grant service, expire a year from today and be installed
        // today, with both dates as ymd text.
        var rv = dt.DefaultView.AddNew();
        modClientStatusRequest.SetDefaultEvent(ref rv);
        Assert.Equal("True", rv[modVariables.cn_Service_Right]);
        Assert.Equal(modClientStatusRequest.ConvertDateToStr(DateTime.Now.AddYears(1), "ymd"), rv[modVariables.cn_expiration_date_ymd]);
        Assert.Equal(modClientStatusRequest.ConvertDateToStr(DateTime.Now, "ymd"), rv[modVariables.cn_installation_date_ymd]);
    }

    [Fact]
    public void TextTableReadsNameMarkersAndBooleanColumns()
    {
        // "<<Table Name>>" ends the name, ">>" ends the header and each row, and "~~" splits
        // fields. "^^" reads as empty and "$$" as a line break. Paid becomes bool because every
        // value is True/false text, but Kind stays string because it holds "x".
        string text = "Clients<<Table Name>>Name~~Paid~~Note~~Kind>>Dan~~True~~^^~~x>>Ruth~~false~~a$$b~~false>>";
        DataTable dt = modClientStatusRequest.ConvertStringToDataTable_WithoutTab(text);
        Assert.Equal("Clients", dt.TableName);
        Assert.Equal(2, dt.Rows.Count);
        Assert.Equal(typeof(bool), dt.Columns["Paid"].DataType);
        Assert.Equal(typeof(string), dt.Columns["Name"].DataType);
        Assert.Equal(typeof(string), dt.Columns["Kind"].DataType);
        Assert.Equal(false, dt.Rows[1]["Paid"]);
        Assert.Equal("", dt.Rows[0]["Note"]);
        Assert.Equal("a\r\nb", dt.Rows[1]["Note"]);
    }

    [Fact]
    public void TicksToDaysRoundsToWholeDays()
    {
        Assert.Equal(1, modClientStatusRequest.TicksToDays(TimeSpan.FromDays(1).Ticks));
        // 80 hours is about 3.33 days and gives the whole number 3.
        Assert.Equal(3, modClientStatusRequest.TicksToDays(TimeSpan.FromHours(80).Ticks));
        Assert.Equal(-2, modClientStatusRequest.TicksToDays(TimeSpan.FromDays(-2).Ticks));
    }
}
