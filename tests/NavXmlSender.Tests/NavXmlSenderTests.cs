using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using NavXmlSender.NavXmlCommunication;
using NavXmlSender.NavXmlControllers;
using NavXmlSender.NavXmlDto;
using NavXmlSender.NavXmlException;
using NavXmlSender.NavXmlInvoice;
using NavXmlSender.NavXmlRequestBuilders;
using NavXmlSender.NavXmlResponse;
using Xunit;

namespace NavXmlSender.Tests
{
    [Collection("api stand-in")]
    public class NavXmlSenderTests
    {
        private readonly ApiStandIn api;

        public NavXmlSenderTests(ApiStandIn api)
        {
            this.api = api;
        }

        [Fact]
        public void TokenExchangeWithRightLoginDataGivesTheDecodedToken()
        {
            // NoDatabase and a null event log are enough for a token exchange.
            TokenExchangeControllerResponse response =
                new NavXmlTokenRequestController(ApiStandIn.NoDatabase(), null).ProcessTokenExchange(api.Config());

            Assert.Equal(LoginDataProcessResponseCode.LOGINDATA_VALID, response.LoginDataProcessResponseCode);
            // The decoded token is 48 upper-case hex digits.
            Assert.Matches("^[0-9A-F]{48}$", response.TokenExchangeDecodedToken);
        }

        [Fact]
        public void WrongPasswordIsAnInvalidLogin()
        {
            TokenExchangeControllerResponse response =
                new NavXmlTokenRequestController(ApiStandIn.NoDatabase(), null).ProcessTokenExchange(api.Config(password: "rossz"));

            Assert.Equal(LoginDataProcessResponseCode.LOGIN_OR_PASSWORD_INVALID, response.LoginDataProcessResponseCode);
            // A refused login leaves the token empty rather than null.
            Assert.Equal("", response.TokenExchangeDecodedToken);
        }

        [Fact]
        public void WrongSignKeyIsAnInvalidSignKey()
        {
            TokenExchangeControllerResponse response =
                new NavXmlTokenRequestController(ApiStandIn.NoDatabase(), null).ProcessTokenExchange(api.Config(signkey: "rossz-kulcs"));

            Assert.Equal(LoginDataProcessResponseCode.SIGNKEY_INVALID, response.LoginDataProcessResponseCode);
        }

        [Fact]
        public void StornoWaitsUntilItsOriginalHasAFinalStatus()
        {
            NavXmlInvoiceTables tables = InvoiceRows.Tables();
            // Two stornos of the same original that differ only in its status: RECEIVED is not
            // final, while DONE is.
            InvoiceRows.Add(tables, 1, "SZ-W/1", new DateTime(2026, 11, 2), storno: "SZ-W/0", originalstatus: "RECEIVED");
            InvoiceRows.Add(tables, 2, "SZ-W/2", new DateTime(2026, 11, 2), storno: "SZ-W/0", originalstatus: "DONE");

            List<NavXmlInvoiceData> invoices = new NavXmlInvoiceDataListBuilder().BuildNavXmlInvoiceList(tables);

            Assert.Equal(NavXmlInvoiceDataType.STORNO_WAIT, invoices[0].Type);
            // A waiting storno carries the message of the storno-wait exception.
            Assert.Equal(new NavXmlInvoiceStornoWaitForOriginalStatus().Message, invoices[0].ErrorMessage);
            Assert.Equal(NavXmlInvoiceDataType.OK, invoices[1].Type);
            // A storno whose original has a final status is built with modifyWithoutMaster set to
            // false.
            Assert.Contains("<modifyWithoutMaster>false</modifyWithoutMaster>", invoices[1].InvoiceXml);
        }

        [Fact]
        public void InvoiceAgainstTheSchemaIsInvalidXml()
        {
            NavXmlInvoiceTables tables = InvoiceRows.Tables();
            // A malformed supplier tax number passes the row loading and fails only the schema
            // check.
            InvoiceRows.Add(tables, 1, "SZ-X/1", new DateTime(2026, 11, 2), suppliertaxnumber: "1234-2-41");

            NavXmlInvoiceData invoice = new NavXmlInvoiceDataListBuilder().BuildNavXmlInvoiceList(tables).Single();

            Assert.Equal(NavXmlInvoiceDataType.INVALID_XML, invoice.Type);
            // The schema error names the element at fault.
            Assert.Contains("taxpayerId", invoice.ErrorMessage);
        }

        [Fact]
        public void SentInvoiceIsFoundByTheQueryWithItsIssueDate()
        {
            NavXmlInvoiceTables tables = InvoiceRows.Tables();
            // A random suffix keeps this number unique among the invoices the API holds.
            string number = "SZ-Q/" + Guid.NewGuid().ToString("N").Substring(0, 8);
            InvoiceRows.Add(tables, 1, number, new DateTime(2026, 11, 3));
            List<NavXmlInvoiceData> invoices = new NavXmlInvoiceDataListBuilder().BuildNavXmlInvoiceList(tables);
            NavXmlConfig config = api.Config();
            string token = new NavXmlTokenRequestController(ApiStandIn.NoDatabase(), null).ProcessTokenExchange(config).TokenExchangeDecodedToken;
            // The request is built from the token and the list and sent as a manageInvoice
            // operation; ImportResponseData must run before ManageInvoiceResponse is read.
            NavXmlManageInvoiceResponse sent = new NavXmlManageInvoiceResponse(new NavXmlRestClient(config.NavXmlURL).ExecuteOperation(
                NavXmlRestOperation.manageInvoice, new NavXmlManageInvoiceRequestBuilder(config).BuildManageInvoiceRequestXml(token, invoices)));
            sent.ImportResponseData();
            Assert.False(string.IsNullOrEmpty(sent.ManageInvoiceResponse.transactionId));

            NavXmlQueryInvoiceDataController query = new NavXmlQueryInvoiceDataController(ApiStandIn.NoDatabase(), null, config);
            // The query is built from the invoice row, including its issue date.
            NavXmlQueryInvoiceDataResponse found = query.ProcessQueryInvoiceData(tables.InvoiceTable.Rows[0]);
            // The same number with a date one day later must not match, which shows that the issue
            // date is part of the search.
            tables.InvoiceTable.Rows[0]["invoiceIssueDate"] = new DateTime(2026, 11, 4);
            NavXmlQueryInvoiceDataResponse otherdate = query.ProcessQueryInvoiceData(tables.InvoiceTable.Rows[0]);

            Assert.True(found.IsInvoiceFound);
            Assert.Contains(number, found.QueryInvoiceDataResponseXmlInvoiceData);
            Assert.False(otherdate.IsInvoiceFound);
        }
    }
}
