/*
 * Checks the FireFormTypes registry for 2020, the generated form objects and SplitItemsByFormtype.
 * Records.New builds each object through the registry and sets string properties by reflection.
 * The Validate extension on a list of objects returns one result per record, carrying the record's
 * Id, IsValid and a Message that names each failing property as "\"Name\":". The tests assert on
 * that exact quoted pattern, so a change to the message format breaks them.
 */
using System.Collections.Generic;
using System.Linq;
using DorbeVo;
using FireFormPDF;
using Xunit;

namespace Forms2020.Tests
{
	public class FormsTests
	{
		[Fact]
		public void RegistryFindsTheFormsAndTheirPrints()
		{
			// InitDataTypes has to run before any lookup. The expected number of print types is 2
			// for 1094-B, 4 for 1094-C and 8 each for 1095-B and 1095-C.
			FireFormTypes.InitDataTypes();
			Assert.Contains(Records.Year, FireFormTypes.GetFormYears());
			Assert.Equal(new[] { "1094-B", "1094-C", "1095-B", "1095-C" }, FireFormTypes.GetFormTypes(Records.Year).OrderBy(t => t));
			var counts = new Dictionary<string, int> { ["1094-B"] = 2, ["1094-C"] = 4, ["1095-B"] = 8, ["1095-C"] = 8 };
			foreach (var pair in counts)
			{
				var prints = FireFormTypes.GetPrintTypes(Records.Year, pair.Key);
				Assert.Equal(pair.Value, prints.Count);
				Assert.All(prints, p => Assert.NotNull(FireFormTypes.GetPrintFromPrintFormSelect(p)));
			}
			// An unknown form type gives an empty print list and a null object, and a year with no
			// forms gives no form types.
			Assert.Empty(FireFormTypes.GetPrintTypes(Records.Year, "1099-X"));
			Assert.Null(FireFormTypes.GetNewFromFormType(Records.Year, "1099-X"));
			Assert.Empty(FireFormTypes.GetFormTypes(1999));
		}

		// One per form type: a value past its MaxLength is cut, ToFieldData prints it, and
		// Validate names the required field left empty (1094-B checks none).
		[Theory]
		[InlineData("1094-B", "Total_number_Forms_", 5, null)]
		[InlineData("1094-C", "Employer_identification_number_", 11, "ALE_Name_")]
		[InlineData("1095-B", "Covered_SSN_TIN1_", 11, "Last_name_")]
		[InlineData("1095-C", "Employer_EIN_", 11, "ALE_City_Town_")]
		public void DataObjectTruncatesPrintsAndValidates(string formType, string property, int maxLength, string required)
		{
			// The 18-character value is cut by the property setter to MaxLength; for 1094-B,
			// Total_number_Forms_ with MaxLength 5 must read back as "12345".
			var record = Records.New(formType, 7, property, "123456789012345678");
			Assert.Equal("123456789012345678".Substring(0, maxLength), Records.Get(record, property));

			// The cast to dynamic lets ToFieldData be called on a type known only at run time, and
			// OfType keeps only the string fields.
			var fields = ((List<FieldData>)((dynamic)record).ToFieldData()).OfType<FieldDataString>();
			Assert.Contains(fields, f => f.Value == "123456789012345678".Substring(0, maxLength));

			// Only one property is set, so every required field is empty; 1094-B checks none and
			// is valid, while each other type must name the listed field.
			var result = new List<object> { record }.Validate().Single();
			Assert.Equal(7, result.Id);
			Assert.Equal(required == null, result.IsValid);
			if (required != null)
				Assert.Contains("\"" + required + "\":", result.Message);
		}

		[Fact]
		public void ValidateGivesOneResultPerRecord()
		{
			// Record 1 fills every required 1094-C field. Record 2 leaves out the EIN and gives
			// the unknown state "ZZ", so its message must name both.
			var records = new List<object>
			{
				Records.New("1094-C", 1, "Employer_identification_number_", "12-3456789", "ALE_Name_", "Example Employer",
					"ALE_City_", "Springfield", "State_province_", "IL", "ALE_zipcode_", "62701", "Number_forms_transmittal_", "1"),
				Records.New("1094-C", 2, "ALE_Name_", "Example Employer", "State_province_", "ZZ"),
			};
			// Sorting by Id keeps the checks from depending on the order Validate returns results
			// in.
			var results = records.Validate().OrderBy(r => r.Id).ToList();
			// The message is passed as the assertion's failure text, so a failing run shows which
			// fields were rejected.
			Assert.True(results[0].IsValid, results[0].Message);
			Assert.False(results[1].IsValid);
			Assert.Contains("\"State_province_\":", results[1].Message);
			Assert.Contains("\"Employer_identification_number_\":", results[1].Message);
		}

		// A covered individual fills exactly one of column (d) "all 12 months" or column (e) months.
		[Theory]
		[InlineData(true, false, null)]
		[InlineData(false, true, null)]
		[InlineData(true, true, "Only complete one column")]
		[InlineData(false, false, "You must select either box (d)")]
		public void CoveredIndividualTicksOneCoverageColumn(bool all12Months, bool january, string error)
		{
			// Every other required 1095-B field is filled, so only the two coverage flags decide
			// the outcome. The record is dynamic because Records.New sets only strings, and these
			// flags are bools.
			dynamic record = Records.New("1095-B", 1, "Issuer_EIN_", "12-3456789", "Issuer_Name_", "Example Insurer",
				"Issuer_Address_", "1 Main St", "Issuer_City_town_", "Springfield", "Issuer_State_province_", "IL", "Issuer_Zipcode_", "62701",
				"Last_name_", "Doe", "Responsible_Address_", "2 Oak St", "Responsible_City_town_", "Springfield",
				"Responsible_State_province_", "IL", "Responsible_Zipcode_", "62701", "Responsible_Country_code_", "US",
				"Origin_health_cover_", "B", "SSN_TIN_", "123-45-6789",
				"Covered_FirstName1_", "Jane", "Covered_LastName1_", "Doe", "Covered_SSN_TIN1_", "123-45-6789");
			record.Covered_all_12_months1_ = all12Months;
			record.Jan1_ = january;

			var result = new List<object> { record }.Validate().Single();
			Assert.Equal(error == null, result.IsValid);
			if (error == null)
				Assert.Equal("{  }", result.Message);
			else
				Assert.Contains(error, result.Message);
		}

		// A 1095-C employee with one name gives it as the last name and leaves the first blank.
		[Theory]
		[InlineData("", "Example Co", true)]
		[InlineData("Jane", "", false)]
		public void EmployeeNeedsALastNameOnly(string first, string last, bool valid)
		{
			// With an empty first name and a last name set, the record must be valid. With a first
			// name but no last name, the message must name Employee_Last_name_.
			var record = Records.New("1095-C", 1, "ALE_Name", "Example Employer", "ALE_City_Town_", "Springfield",
				"ALE_ZIP_Foreign_", "62701", "Employee_First_name_", first, "Employee_Last_name_", last,
				"Employee_State_Province_", "IL", "Employee_ZIP_Foreign_Code_", "62701", "Employee_Country_", "US");

			var result = new List<object> { record }.Validate().Single();
			Assert.True(valid == result.IsValid, result.Message);
			Assert.Equal(valid, !result.Message.Contains("\"Employee_Last_name_\":"));
		}

		[Fact]
		public void SplitGroupsKnownFormTypesInFirstSeenOrder()
		{
			// The plain string is not a form and is dropped. Groups follow first appearance,
			// 1095-C then 1094-B, and the 1095-C group keeps ids 1 and 3 in list order.
			var items = new List<object> { Records.New("1095-C", 1), "not a form", Records.New("1094-B", 2), Records.New("1095-C", 3) };
			var groups = SplitItemsByFormtype.Split(Records.Year, items);
			Assert.Equal(new[] { "1095-C", "1094-B" }, groups.Select(g => g.Formtype));
			Assert.Equal(new long[] { 1, 3 }, groups[0].Items.Select(i => ((IId)i).Id));
			Assert.Equal(Records.Year, groups[1].FormYear);
			// An empty list gives no groups.
			Assert.Empty(SplitItemsByFormtype.Split(Records.Year, new List<object>()));
		}
	}
}
