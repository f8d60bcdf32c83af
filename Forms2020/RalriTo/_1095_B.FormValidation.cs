/*
 * Checks a filled form against fixed rules by running a long, unbranched series of ValidateTrue
 * and ValidateFalse calls. Each call gets a boolean built from the form's fields, a message, and
 * the nameof list of fields the message points at. Fields are only read, through IsEmpty, IsTrue,
 * IsEqual and IsMatch. The first rules cover box 8 and Part II. Then each of the eighteen numbered
 * covered rows gets a month-column rule, a one-column rule and an identifier rule, written out row
 * by row rather than in a loop. No call uses another call's result, so the rules are independent
 * of one another.
 */
using DorbeVo;
using DorbeVo.Forms2020;

namespace RalriTo.Forms2020
{
    public partial class _1095_B : I_1095_B, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        /// <summary>
        /// Every rule runs in a straight line with no branches or early returns between the calls,
        /// so one rule's outcome never decides whether another is tried. In each ValidateTrue call
        /// the condition is written as the broken case that its message describes, so true means
        /// the message applies. The ValidateFalse calls have the opposite sense. A new rule is one
        /// more call, with its condition, its message text and the nameof array of fields it should
        /// be tied to.
        /// </summary>
        private void FormValidation()
        {
            // The first covered row counts as absent only when all five of its text fields are
            // empty and neither column is ticked: not all-12 and no single month.
            ValidateTrue(
                Covered_FirstName1_.IsEmpty() &&
                Covered_MiddleInitial1_.IsEmpty() &&
                Covered_LastName1_.IsEmpty() &&
                Covered_SSN_TIN1_.IsEmpty() &&
                Covered_DOB1_.IsEmpty() &&
                (!Covered_all_12_months1_.IsTrue() &&
                !Jan1_.IsTrue() &&
                !Feb1_.IsTrue() &&
                !Mar1_.IsTrue() &&
                !Apr1_.IsTrue() &&
                !May1_.IsTrue() &&
                !Jun1_.IsTrue() &&
                !Jul1_.IsTrue() &&
                !Aug1_.IsTrue() &&
                !Sep1_.IsTrue() &&
                !Oct1_.IsTrue() &&
                !Nov1_.IsTrue() &&
                !Dec1_.IsTrue()),
                "At least one covered individual in Part IV (Line 23) is required.",
                new[] { nameof(Covered_FirstName1_), nameof(Covered_MiddleInitial1_), nameof(Covered_LastName1_), nameof(Covered_SSN_TIN1_), nameof(Covered_DOB1_), nameof(Covered_all_12_months1_), nameof(Jan1_), nameof(Feb1_), nameof(Mar1_), nameof(Apr1_), nameof(May1_), nameof(Jun1_), nameof(Jul1_), nameof(Aug1_), nameof(Sep1_), nameof(Oct1_), nameof(Nov1_), nameof(Dec1_)
            });

            // The rule fires when box 8 holds E and at least one of eight employer fields has
            // text. Because the employer tests are joined by OR, a single filled field is enough.
            // Example: code E with only Employer_ZIP_code_ filled gives true && true, so the
            // message applies. Any other code, A included, makes the left operand false, and &&
            // then skips the employer tests entirely.
            ValidateTrue(
                 Origin_health_cover_.IsEqual("E") &&
                (!Employer_Name_.IsEmpty() ||
                 !Employer_ID_EIN_.IsEmpty() ||
                 !Employer_Address_.IsEmpty() ||
                 !Employer_Address_2_.IsEmpty() ||
                 !Employer_City_town_.IsEmpty() ||
                 !Employer_State_province_.IsEmpty() ||
                 !Employer_Country_code_.IsEmpty() ||
                 !Employer_ZIP_code_.IsEmpty()),
                "Part II “Employer Sponsored Coverage” must be blank when code E is selected.",
                new[] { nameof(Origin_health_cover_), nameof(Employer_Name_), nameof(Employer_ID_EIN_), nameof(Employer_Address_), nameof(Employer_Address_2_), nameof(Employer_City_town_), nameof(Employer_State_province_), nameof(Employer_Country_code_), nameof(Employer_ZIP_code_) });

            // The rule fires when box 8 is A and seven employer fields are all empty.
            // Employer_Address_2_ is not among those seven, so it neither triggers nor satisfies
            // the rule, though it is still named in the field list. Example: code A with only
            // Employer_Address_2_ filled leaves the seven empty, so the rule fires. Code A with
            // only Employer_Name_ filled does not fire, since one non-empty field makes the inner
            // && false. Codes B, C, D, F and G trigger neither this rule nor the E rule above.
            ValidateTrue(
                Origin_health_cover_.IsEqual("A") &&
                (Employer_Name_.IsEmpty() &&
                 Employer_ID_EIN_.IsEmpty() &&
                 Employer_Address_.IsEmpty() &&
                 Employer_City_town_.IsEmpty() &&
                 Employer_State_province_.IsEmpty() &&
                 Employer_Country_code_.IsEmpty() &&
                 Employer_ZIP_code_.IsEmpty()),
                "Part II “Employer Sponsored Coverage” is required when code A is selected in Box 8.",
                new[] { nameof(Origin_health_cover_), nameof(Employer_Name_), nameof(Employer_ID_EIN_), nameof(Employer_Address_), nameof(Employer_Address_2_), nameof(Employer_City_town_), nameof(Employer_State_province_), nameof(Employer_Country_code_), nameof(Employer_ZIP_code_) });

            // The rule fires when box 8 is empty or fails the anchored pattern. The ^ and $
            // anchors around a single-letter alternation accept exactly one of the seven letters.
            // For example, A passes while AB or H fail. An empty value is caught by the left
            // operand, so the pattern is never consulted for it. This rule checks only the form of
            // the code; what each code requires of Part II is decided by the two rules above.
            ValidateTrue(
                Origin_health_cover_.IsEmpty() || !Origin_health_cover_.IsMatch("^(A|B|C|D|E|F|G)$"),
                "One of the following codes is required in box 8: A, B, C, D, E, F, or G.",
                new[] { nameof(Origin_health_cover_) });

            // This rule uses the unsuffixed SSN_TIN_ and Date_of_birth_ fields, not a numbered
            // covered row, and has no name test, so it is evaluated on every run. It fires unless
            // exactly one of the two fields holds text. Example: SSN filled and date empty makes
            // both bracketed terms false, so nothing applies. Both empty makes the second term
            // true, and the message applies. The per-row identifier rules at the end of the method
            // apply the same test to each row's Covered_SSN_TIN and Covered_DOB pair, but only
            // once a name is present.
            ValidateTrue(
                (!SSN_TIN_.IsEmpty() && !Date_of_birth_.IsEmpty()) || (SSN_TIN_.IsEmpty() && Date_of_birth_.IsEmpty()),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(SSN_TIN_), nameof(Date_of_birth_) });

            // Rows 1 through 18 repeat the same rule, and only the index suffix changes. The rule
            // applies to a row only when at least one of first name, middle initial or last name
            // holds text, so a row with no name is never checked by these calls. The month part
            // holds when neither column is ticked: not all-12 and all twelve months clear. Any
            // edit to one row's rule has to be made in all eighteen copies, which differ only by
            // suffix.
            ValidateTrue(
                (!Covered_FirstName1_.IsEmpty() || !Covered_MiddleInitial1_.IsEmpty() || !Covered_LastName1_.IsEmpty()) &&
                (!Covered_all_12_months1_.IsTrue() &&
                !Jan1_.IsTrue() &&
                !Feb1_.IsTrue() &&
                !Mar1_.IsTrue() &&
                !Apr1_.IsTrue() &&
                !May1_.IsTrue() &&
                !Jun1_.IsTrue() &&
                !Jul1_.IsTrue() &&
                !Aug1_.IsTrue() &&
                !Sep1_.IsTrue() &&
                !Oct1_.IsTrue() &&
                !Nov1_.IsTrue() &&
                !Dec1_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName1_), nameof(Covered_MiddleInitial1_), nameof(Covered_LastName1_), nameof(Covered_all_12_months1_), nameof(Jan1_), nameof(Feb1_), nameof(Mar1_), nameof(Apr1_), nameof(May1_), nameof(Jun1_), nameof(Jul1_), nameof(Aug1_), nameof(Sep1_), nameof(Oct1_), nameof(Nov1_), nameof(Dec1_) });

            // Worked case for row 2: Covered_LastName2_ holds text and no box is ticked, so both
            // operands are true and the message applies. Ticking Feb2_ alone makes !Feb2_.IsTrue()
            // false, which turns the whole month part false and clears the rule for this row.
            ValidateTrue(
                (!Covered_FirstName2_.IsEmpty() || !Covered_MiddleInitial2_.IsEmpty() || !Covered_LastName2_.IsEmpty()) &&
                (!Covered_all_12_months2_.IsTrue() &&
                !Jan2_.IsTrue() &&
                !Feb2_.IsTrue() &&
                !Mar2_.IsTrue() &&
                !Apr2_.IsTrue() &&
                !May2_.IsTrue() &&
                !Jun2_.IsTrue() &&
                !Jul2_.IsTrue() &&
                !Aug2_.IsTrue() &&
                !Sep2_.IsTrue() &&
                !Oct2_.IsTrue() &&
                !Nov2_.IsTrue() &&
                !Dec2_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName2_), nameof(Covered_MiddleInitial2_), nameof(Covered_LastName2_), nameof(Covered_all_12_months2_), nameof(Jan2_), nameof(Feb2_), nameof(Mar2_), nameof(Apr2_), nameof(May2_), nameof(Jun2_), nameof(Jul2_), nameof(Aug2_), nameof(Sep2_), nameof(Oct2_), nameof(Nov2_), nameof(Dec2_) });

            // For row 3, a row whose three name fields are all empty is skipped even if months are
            // ticked or Covered_SSN_TIN3_ holds text. The name test is the only gate, so
            // identifier or month data without a name never reaches the month check here.
            ValidateTrue(
                (!Covered_FirstName3_.IsEmpty() || !Covered_MiddleInitial3_.IsEmpty() || !Covered_LastName3_.IsEmpty()) &&
                (!Covered_all_12_months3_.IsTrue() &&
                !Jan3_.IsTrue() &&
                !Feb3_.IsTrue() &&
                !Mar3_.IsTrue() &&
                !Apr3_.IsTrue() &&
                !May3_.IsTrue() &&
                !Jun3_.IsTrue() &&
                !Jul3_.IsTrue() &&
                !Aug3_.IsTrue() &&
                !Sep3_.IsTrue() &&
                !Oct3_.IsTrue() &&
                !Nov3_.IsTrue() &&
                !Dec3_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName3_), nameof(Covered_MiddleInitial3_), nameof(Covered_LastName3_), nameof(Covered_all_12_months3_), nameof(Jan3_), nameof(Feb3_), nameof(Mar3_), nameof(Apr3_), nameof(May3_), nameof(Jun3_), nameof(Jul3_), nameof(Aug3_), nameof(Sep3_), nameof(Oct3_), nameof(Nov3_), nameof(Dec3_) });

            // For row 4, ticking Covered_all_12_months4_ alone satisfies this rule. Ticking it
            // together with any month also satisfies this rule, because this rule only looks for a
            // row with nothing ticked. That combined case is left to the ValidateFalse call for
            // row 4 further down.
            ValidateTrue(
                (!Covered_FirstName4_.IsEmpty() || !Covered_MiddleInitial4_.IsEmpty() || !Covered_LastName4_.IsEmpty()) &&
                (!Covered_all_12_months4_.IsTrue() &&
                !Jan4_.IsTrue() &&
                !Feb4_.IsTrue() &&
                !Mar4_.IsTrue() &&
                !Apr4_.IsTrue() &&
                !May4_.IsTrue() &&
                !Jun4_.IsTrue() &&
                !Jul4_.IsTrue() &&
                !Aug4_.IsTrue() &&
                !Sep4_.IsTrue() &&
                !Oct4_.IsTrue() &&
                !Nov4_.IsTrue() &&
                !Dec4_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName4_), nameof(Covered_MiddleInitial4_), nameof(Covered_LastName4_), nameof(Covered_all_12_months4_), nameof(Jan4_), nameof(Feb4_), nameof(Mar4_), nameof(Apr4_), nameof(May4_), nameof(Jun4_), nameof(Jul4_), nameof(Aug4_), nameof(Sep4_), nameof(Oct4_), nameof(Nov4_), nameof(Dec4_) });

            // A middle initial on its own counts as a name. Text only in Covered_MiddleInitial5_
            // is enough to make row 5 subject to the month requirement, even with first and last
            // name blank.
            ValidateTrue(
                (!Covered_FirstName5_.IsEmpty() || !Covered_MiddleInitial5_.IsEmpty() || !Covered_LastName5_.IsEmpty()) &&
                (!Covered_all_12_months5_.IsTrue() &&
                !Jan5_.IsTrue() &&
                !Feb5_.IsTrue() &&
                !Mar5_.IsTrue() &&
                !Apr5_.IsTrue() &&
                !May5_.IsTrue() &&
                !Jun5_.IsTrue() &&
                !Jul5_.IsTrue() &&
                !Aug5_.IsTrue() &&
                !Sep5_.IsTrue() &&
                !Oct5_.IsTrue() &&
                !Nov5_.IsTrue() &&
                !Dec5_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName5_), nameof(Covered_MiddleInitial5_), nameof(Covered_LastName5_), nameof(Covered_all_12_months5_), nameof(Jan5_), nameof(Feb5_), nameof(Mar5_), nameof(Apr5_), nameof(May5_), nameof(Jun5_), nameof(Jul5_), nameof(Aug5_), nameof(Sep5_), nameof(Oct5_), nameof(Nov5_), nameof(Dec5_) });

            // The nameof array for row 6 holds the three name fields, the all-12 box and the
            // twelve months, sixteen names in all. The row's SSN and DOB fields are not listed, so
            // this message is tied only to the name and coverage columns.
            ValidateTrue(
                (!Covered_FirstName6_.IsEmpty() || !Covered_MiddleInitial6_.IsEmpty() || !Covered_LastName6_.IsEmpty()) &&
                (!Covered_all_12_months6_.IsTrue() &&
                !Jan6_.IsTrue() &&
                !Feb6_.IsTrue() &&
                !Mar6_.IsTrue() &&
                !Apr6_.IsTrue() &&
                !May6_.IsTrue() &&
                !Jun6_.IsTrue() &&
                !Jul6_.IsTrue() &&
                !Aug6_.IsTrue() &&
                !Sep6_.IsTrue() &&
                !Oct6_.IsTrue() &&
                !Nov6_.IsTrue() &&
                !Dec6_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName6_), nameof(Covered_MiddleInitial6_), nameof(Covered_LastName6_), nameof(Covered_all_12_months6_), nameof(Jan6_), nameof(Feb6_), nameof(Mar6_), nameof(Apr6_), nameof(May6_), nameof(Jun6_), nameof(Jul6_), nameof(Aug6_), nameof(Sep6_), nameof(Oct6_), nameof(Nov6_), nameof(Dec6_) });

            // When all three row 7 name fields are empty, && short-circuits and none of the
            // thirteen checkboxes is read. The month part is evaluated only for rows that carry a
            // name.
            ValidateTrue(
                (!Covered_FirstName7_.IsEmpty() || !Covered_MiddleInitial7_.IsEmpty() || !Covered_LastName7_.IsEmpty()) &&
                (!Covered_all_12_months7_.IsTrue() &&
                !Jan7_.IsTrue() &&
                !Feb7_.IsTrue() &&
                !Mar7_.IsTrue() &&
                !Apr7_.IsTrue() &&
                !May7_.IsTrue() &&
                !Jun7_.IsTrue() &&
                !Jul7_.IsTrue() &&
                !Aug7_.IsTrue() &&
                !Sep7_.IsTrue() &&
                !Oct7_.IsTrue() &&
                !Nov7_.IsTrue() &&
                !Dec7_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName7_), nameof(Covered_MiddleInitial7_), nameof(Covered_LastName7_), nameof(Covered_all_12_months7_), nameof(Jan7_), nameof(Feb7_), nameof(Mar7_), nameof(Apr7_), nameof(May7_), nameof(Jun7_), nameof(Jul7_), nameof(Aug7_), nameof(Sep7_), nameof(Oct7_), nameof(Nov7_), nameof(Dec7_) });

            // Any single month satisfies the rule. With only Dec8_ ticked, !Dec8_.IsTrue() is
            // false, so the month part is false and row 8 passes. The rule does not count months
            // or require them to be consecutive.
            ValidateTrue(
                (!Covered_FirstName8_.IsEmpty() || !Covered_MiddleInitial8_.IsEmpty() || !Covered_LastName8_.IsEmpty()) &&
                (!Covered_all_12_months8_.IsTrue() &&
                !Jan8_.IsTrue() &&
                !Feb8_.IsTrue() &&
                !Mar8_.IsTrue() &&
                !Apr8_.IsTrue() &&
                !May8_.IsTrue() &&
                !Jun8_.IsTrue() &&
                !Jul8_.IsTrue() &&
                !Aug8_.IsTrue() &&
                !Sep8_.IsTrue() &&
                !Oct8_.IsTrue() &&
                !Nov8_.IsTrue() &&
                !Dec8_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName8_), nameof(Covered_MiddleInitial8_), nameof(Covered_LastName8_), nameof(Covered_all_12_months8_), nameof(Jan8_), nameof(Feb8_), nameof(Mar8_), nameof(Apr8_), nameof(May8_), nameof(Jun8_), nameof(Jul8_), nameof(Aug8_), nameof(Sep8_), nameof(Oct8_), nameof(Nov8_), nameof(Dec8_) });

            // Row 9 being entirely blank is not an error here; only row 1 is required, by the
            // first call in the method. The later rows are optional and are checked only once a
            // name appears in them.
            ValidateTrue(
                (!Covered_FirstName9_.IsEmpty() || !Covered_MiddleInitial9_.IsEmpty() || !Covered_LastName9_.IsEmpty()) &&
                (!Covered_all_12_months9_.IsTrue() &&
                !Jan9_.IsTrue() &&
                !Feb9_.IsTrue() &&
                !Mar9_.IsTrue() &&
                !Apr9_.IsTrue() &&
                !May9_.IsTrue() &&
                !Jun9_.IsTrue() &&
                !Jul9_.IsTrue() &&
                !Aug9_.IsTrue() &&
                !Sep9_.IsTrue() &&
                !Oct9_.IsTrue() &&
                !Nov9_.IsTrue() &&
                !Dec9_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName9_), nameof(Covered_MiddleInitial9_), nameof(Covered_LastName9_), nameof(Covered_all_12_months9_), nameof(Jan9_), nameof(Feb9_), nameof(Mar9_), nameof(Apr9_), nameof(May9_), nameof(Jun9_), nameof(Jul9_), nameof(Aug9_), nameof(Sep9_), nameof(Oct9_), nameof(Nov9_), nameof(Dec9_) });

            // Each row reads only its own suffixed fields. A tick in row 9 or row 11 does nothing
            // for row 10, so every named row must have its own tick in a column of row 10's
            // fields.
            ValidateTrue(
                (!Covered_FirstName10_.IsEmpty() || !Covered_MiddleInitial10_.IsEmpty() || !Covered_LastName10_.IsEmpty()) &&
                (!Covered_all_12_months10_.IsTrue() &&
                !Jan10_.IsTrue() &&
                !Feb10_.IsTrue() &&
                !Mar10_.IsTrue() &&
                !Apr10_.IsTrue() &&
                !May10_.IsTrue() &&
                !Jun10_.IsTrue() &&
                !Jul10_.IsTrue() &&
                !Aug10_.IsTrue() &&
                !Sep10_.IsTrue() &&
                !Oct10_.IsTrue() &&
                !Nov10_.IsTrue() &&
                !Dec10_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName10_), nameof(Covered_MiddleInitial10_), nameof(Covered_LastName10_), nameof(Covered_all_12_months10_), nameof(Jan10_), nameof(Feb10_), nameof(Mar10_), nameof(Apr10_), nameof(May10_), nameof(Jun10_), nameof(Jul10_), nameof(Aug10_), nameof(Sep10_), nameof(Oct10_), nameof(Nov10_), nameof(Dec10_) });

            // When this block is copied for another row, the suffix must change in both the
            // condition and the nameof array. nameof fails to compile for a member that does not
            // exist, but a wrong suffix that names another existing row still compiles and
            // silently checks or points at the wrong row.
            ValidateTrue(
                (!Covered_FirstName11_.IsEmpty() || !Covered_MiddleInitial11_.IsEmpty() || !Covered_LastName11_.IsEmpty()) &&
                (!Covered_all_12_months11_.IsTrue() &&
                !Jan11_.IsTrue() &&
                !Feb11_.IsTrue() &&
                !Mar11_.IsTrue() &&
                !Apr11_.IsTrue() &&
                !May11_.IsTrue() &&
                !Jun11_.IsTrue() &&
                !Jul11_.IsTrue() &&
                !Aug11_.IsTrue() &&
                !Sep11_.IsTrue() &&
                !Oct11_.IsTrue() &&
                !Nov11_.IsTrue() &&
                !Dec11_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName11_), nameof(Covered_MiddleInitial11_), nameof(Covered_LastName11_), nameof(Covered_all_12_months11_), nameof(Jan11_), nameof(Feb11_), nameof(Mar11_), nameof(Apr11_), nameof(May11_), nameof(Jun11_), nameof(Jul11_), nameof(Aug11_), nameof(Sep11_), nameof(Oct11_), nameof(Nov11_), nameof(Dec11_) });

            // In Covered_all_12_months12_ the first 12 is part of the field's name and only the
            // trailing 12 is the row index. The row 1 version of the same field is
            // Covered_all_12_months1_, so edits by search and replace on the digits need care.
            ValidateTrue(
                (!Covered_FirstName12_.IsEmpty() || !Covered_MiddleInitial12_.IsEmpty() || !Covered_LastName12_.IsEmpty()) &&
                (!Covered_all_12_months12_.IsTrue() &&
                !Jan12_.IsTrue() &&
                !Feb12_.IsTrue() &&
                !Mar12_.IsTrue() &&
                !Apr12_.IsTrue() &&
                !May12_.IsTrue() &&
                !Jun12_.IsTrue() &&
                !Jul12_.IsTrue() &&
                !Aug12_.IsTrue() &&
                !Sep12_.IsTrue() &&
                !Oct12_.IsTrue() &&
                !Nov12_.IsTrue() &&
                !Dec12_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName12_), nameof(Covered_MiddleInitial12_), nameof(Covered_LastName12_), nameof(Covered_all_12_months12_), nameof(Jan12_), nameof(Feb12_), nameof(Mar12_), nameof(Apr12_), nameof(May12_), nameof(Jun12_), nameof(Jul12_), nameof(Aug12_), nameof(Sep12_), nameof(Oct12_), nameof(Nov12_), nameof(Dec12_) });

            // Only a box for which IsTrue returns true counts as ticked. For row 13 the month part
            // is true exactly when none of its thirteen boxes reports true, and the rule then
            // fires if a name is present.
            ValidateTrue(
                (!Covered_FirstName13_.IsEmpty() || !Covered_MiddleInitial13_.IsEmpty() || !Covered_LastName13_.IsEmpty()) &&
                (!Covered_all_12_months13_.IsTrue() &&
                !Jan13_.IsTrue() &&
                !Feb13_.IsTrue() &&
                !Mar13_.IsTrue() &&
                !Apr13_.IsTrue() &&
                !May13_.IsTrue() &&
                !Jun13_.IsTrue() &&
                !Jul13_.IsTrue() &&
                !Aug13_.IsTrue() &&
                !Sep13_.IsTrue() &&
                !Oct13_.IsTrue() &&
                !Nov13_.IsTrue() &&
                !Dec13_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName13_), nameof(Covered_MiddleInitial13_), nameof(Covered_LastName13_), nameof(Covered_all_12_months13_), nameof(Jan13_), nameof(Feb13_), nameof(Mar13_), nameof(Apr13_), nameof(May13_), nameof(Jun13_), nameof(Jul13_), nameof(Aug13_), nameof(Sep13_), nameof(Oct13_), nameof(Nov13_), nameof(Dec13_) });

            // Every row passes the identical message string. The only thing that separates a row
            // 14 message from a row 3 message is the set of field names passed in the array.
            ValidateTrue(
                (!Covered_FirstName14_.IsEmpty() || !Covered_MiddleInitial14_.IsEmpty() || !Covered_LastName14_.IsEmpty()) &&
                (!Covered_all_12_months14_.IsTrue() &&
                !Jan14_.IsTrue() &&
                !Feb14_.IsTrue() &&
                !Mar14_.IsTrue() &&
                !Apr14_.IsTrue() &&
                !May14_.IsTrue() &&
                !Jun14_.IsTrue() &&
                !Jul14_.IsTrue() &&
                !Aug14_.IsTrue() &&
                !Sep14_.IsTrue() &&
                !Oct14_.IsTrue() &&
                !Nov14_.IsTrue() &&
                !Dec14_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName14_), nameof(Covered_MiddleInitial14_), nameof(Covered_LastName14_), nameof(Covered_all_12_months14_), nameof(Jan14_), nameof(Feb14_), nameof(Mar14_), nameof(Apr14_), nameof(May14_), nameof(Jun14_), nameof(Jul14_), nameof(Aug14_), nameof(Sep14_), nameof(Oct14_), nameof(Nov14_), nameof(Dec14_) });

            // Worked case for row 15: a first name is present, the all-12 box is ticked and no
            // month is ticked. !Covered_all_12_months15_.IsTrue() is false, so the month part is
            // false and this rule does not fire. The row 15 ValidateFalse call also passes, since
            // no month is ticked.
            ValidateTrue(
                (!Covered_FirstName15_.IsEmpty() || !Covered_MiddleInitial15_.IsEmpty() || !Covered_LastName15_.IsEmpty()) &&
                (!Covered_all_12_months15_.IsTrue() &&
                !Jan15_.IsTrue() &&
                !Feb15_.IsTrue() &&
                !Mar15_.IsTrue() &&
                !Apr15_.IsTrue() &&
                !May15_.IsTrue() &&
                !Jun15_.IsTrue() &&
                !Jul15_.IsTrue() &&
                !Aug15_.IsTrue() &&
                !Sep15_.IsTrue() &&
                !Oct15_.IsTrue() &&
                !Nov15_.IsTrue() &&
                !Dec15_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName15_), nameof(Covered_MiddleInitial15_), nameof(Covered_LastName15_), nameof(Covered_all_12_months15_), nameof(Jan15_), nameof(Feb15_), nameof(Mar15_), nameof(Apr15_), nameof(May15_), nameof(Jun15_), nameof(Jul15_), nameof(Aug15_), nameof(Sep15_), nameof(Oct15_), nameof(Nov15_), nameof(Dec15_) });

            // By De Morgan the month part for row 16 reads as: not (all-12 or any month ticked).
            // It holds only when all thirteen boxes are clear, so a single tick anywhere in the
            // row is enough to clear the rule.
            ValidateTrue(
                (!Covered_FirstName16_.IsEmpty() || !Covered_MiddleInitial16_.IsEmpty() || !Covered_LastName16_.IsEmpty()) &&
                (!Covered_all_12_months16_.IsTrue() &&
                !Jan16_.IsTrue() &&
                !Feb16_.IsTrue() &&
                !Mar16_.IsTrue() &&
                !Apr16_.IsTrue() &&
                !May16_.IsTrue() &&
                !Jun16_.IsTrue() &&
                !Jul16_.IsTrue() &&
                !Aug16_.IsTrue() &&
                !Sep16_.IsTrue() &&
                !Oct16_.IsTrue() &&
                !Nov16_.IsTrue() &&
                !Dec16_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName16_), nameof(Covered_MiddleInitial16_), nameof(Covered_LastName16_), nameof(Covered_all_12_months16_), nameof(Jan16_), nameof(Feb16_), nameof(Mar16_), nameof(Apr16_), nameof(May16_), nameof(Jun16_), nameof(Jul16_), nameof(Aug16_), nameof(Sep16_), nameof(Oct16_), nameof(Nov16_), nameof(Dec16_) });

            // Row 17 uses the same condition shape as every other row in this block. Its partner
            // ValidateFalse call for the same row keeps the one-column message, unlike row 18.
            ValidateTrue(
                (!Covered_FirstName17_.IsEmpty() || !Covered_MiddleInitial17_.IsEmpty() || !Covered_LastName17_.IsEmpty()) &&
                (!Covered_all_12_months17_.IsTrue() &&
                !Jan17_.IsTrue() &&
                !Feb17_.IsTrue() &&
                !Mar17_.IsTrue() &&
                !Apr17_.IsTrue() &&
                !May17_.IsTrue() &&
                !Jun17_.IsTrue() &&
                !Jul17_.IsTrue() &&
                !Aug17_.IsTrue() &&
                !Sep17_.IsTrue() &&
                !Oct17_.IsTrue() &&
                !Nov17_.IsTrue() &&
                !Dec17_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName17_), nameof(Covered_MiddleInitial17_), nameof(Covered_LastName17_), nameof(Covered_all_12_months17_), nameof(Jan17_), nameof(Feb17_), nameof(Mar17_), nameof(Apr17_), nameof(May17_), nameof(Jun17_), nameof(Jul17_), nameof(Aug17_), nameof(Sep17_), nameof(Oct17_), nameof(Nov17_), nameof(Dec17_) });

            // Row 18 is the last row this method checks; no later suffix appears in any block.
            // Supporting another row would need a new call in each of the three per-row blocks:
            // month requirement, one-column rule and identifier rule.
            ValidateTrue(
                (!Covered_FirstName18_.IsEmpty() || !Covered_MiddleInitial18_.IsEmpty() || !Covered_LastName18_.IsEmpty()) &&
                (!Covered_all_12_months18_.IsTrue() &&
                !Jan18_.IsTrue() &&
                !Feb18_.IsTrue() &&
                !Mar18_.IsTrue() &&
                !Apr18_.IsTrue() &&
                !May18_.IsTrue() &&
                !Jun18_.IsTrue() &&
                !Jul18_.IsTrue() &&
                !Aug18_.IsTrue() &&
                !Sep18_.IsTrue() &&
                !Oct18_.IsTrue() &&
                !Nov18_.IsTrue() &&
                !Dec18_.IsTrue()),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName18_), nameof(Covered_MiddleInitial18_), nameof(Covered_LastName18_), nameof(Covered_all_12_months18_), nameof(Jan18_), nameof(Feb18_), nameof(Mar18_), nameof(Apr18_), nameof(May18_), nameof(Jun18_), nameof(Jul18_), nameof(Aug18_), nameof(Sep18_), nameof(Oct18_), nameof(Nov18_), nameof(Dec18_) });

            // This second per-row month rule uses the same month expression as the earlier rule,
            // without the name test, through ValidateFalse: the row is flagged when the expression
            // is false, that is when all-12 and at least one month are both ticked. The name
            // fields are still passed so the message is tied to the whole row.
            ValidateFalse(
                !Covered_all_12_months1_.IsTrue() ||
                !Jan1_.IsTrue() && !Feb1_.IsTrue() && !Mar1_.IsTrue() && !Apr1_.IsTrue() &&
                !May1_.IsTrue() && !Jun1_.IsTrue() && !Jul1_.IsTrue() && !Aug1_.IsTrue() &&
                !Sep1_.IsTrue() && !Oct1_.IsTrue() && !Nov1_.IsTrue() && !Dec1_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName1_), nameof(Covered_MiddleInitial1_), nameof(Covered_LastName1_), nameof(Covered_all_12_months1_), nameof(Jan1_), nameof(Feb1_), nameof(Mar1_), nameof(Apr1_), nameof(May1_), nameof(Jun1_), nameof(Jul1_), nameof(Aug1_), nameof(Sep1_), nameof(Oct1_), nameof(Nov1_), nameof(Dec1_) });

            // && binds tighter than ||, so the condition reads as !all-12 || (all twelve months
            // clear). For row 2, ticking Covered_all_12_months2_ and Apr2_ gives false || false,
            // which is false, and ValidateFalse flags the row. Ticking only Apr2_ gives true on
            // the left, so the row passes.
            ValidateFalse(
                !Covered_all_12_months2_.IsTrue() ||
                !Jan2_.IsTrue() && !Feb2_.IsTrue() && !Mar2_.IsTrue() && !Apr2_.IsTrue() &&
                !May2_.IsTrue() && !Jun2_.IsTrue() && !Jul2_.IsTrue() && !Aug2_.IsTrue() &&
                !Sep2_.IsTrue() && !Oct2_.IsTrue() && !Nov2_.IsTrue() && !Dec2_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName2_), nameof(Covered_MiddleInitial2_), nameof(Covered_LastName2_), nameof(Covered_all_12_months2_), nameof(Jan2_), nameof(Feb2_), nameof(Mar2_), nameof(Apr2_), nameof(May2_), nameof(Jun2_), nameof(Jul2_), nameof(Aug2_), nameof(Sep2_), nameof(Oct2_), nameof(Nov2_), nameof(Dec2_) });

            // This rule has no name test. A row 3 with no name but with both the all-12 box and a
            // month ticked is still flagged, unlike the month requirement rule above, which
            // ignores nameless rows.
            ValidateFalse(
                !Covered_all_12_months3_.IsTrue() ||
                !Jan3_.IsTrue() && !Feb3_.IsTrue() && !Mar3_.IsTrue() && !Apr3_.IsTrue() &&
                !May3_.IsTrue() && !Jun3_.IsTrue() && !Jul3_.IsTrue() && !Aug3_.IsTrue() &&
                !Sep3_.IsTrue() && !Oct3_.IsTrue() && !Nov3_.IsTrue() && !Dec3_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName3_), nameof(Covered_MiddleInitial3_), nameof(Covered_LastName3_), nameof(Covered_all_12_months3_), nameof(Jan3_), nameof(Feb3_), nameof(Mar3_), nameof(Apr3_), nameof(May3_), nameof(Jun3_), nameof(Jul3_), nameof(Aug3_), nameof(Sep3_), nameof(Oct3_), nameof(Nov3_), nameof(Dec3_) });

            // With only Covered_all_12_months4_ ticked, the left operand of || is false, so the
            // month chain is read. Every month is clear, the chain is true, the whole expression
            // is true and row 4 passes. With all-12 clear, || short-circuits on the left operand
            // and no month is read at all.
            ValidateFalse(
                !Covered_all_12_months4_.IsTrue() ||
                !Jan4_.IsTrue() && !Feb4_.IsTrue() && !Mar4_.IsTrue() && !Apr4_.IsTrue() &&
                !May4_.IsTrue() && !Jun4_.IsTrue() && !Jul4_.IsTrue() && !Aug4_.IsTrue() &&
                !Sep4_.IsTrue() && !Oct4_.IsTrue() && !Nov4_.IsTrue() && !Dec4_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName4_), nameof(Covered_MiddleInitial4_), nameof(Covered_LastName4_), nameof(Covered_all_12_months4_), nameof(Jan4_), nameof(Feb4_), nameof(Mar4_), nameof(Apr4_), nameof(May4_), nameof(Jun4_), nameof(Jul4_), nameof(Aug4_), nameof(Sep4_), nameof(Oct4_), nameof(Nov4_), nameof(Dec4_) });

            // A row 5 with months ticked and all-12 clear passes because the left operand is true.
            // This rule never demands a tick. A named row with nothing ticked is caught only by
            // the ValidateTrue month rule for row 5.
            ValidateFalse(
                !Covered_all_12_months5_.IsTrue() ||
                !Jan5_.IsTrue() && !Feb5_.IsTrue() && !Mar5_.IsTrue() && !Apr5_.IsTrue() &&
                !May5_.IsTrue() && !Jun5_.IsTrue() && !Jul5_.IsTrue() && !Aug5_.IsTrue() &&
                !Sep5_.IsTrue() && !Oct5_.IsTrue() && !Nov5_.IsTrue() && !Dec5_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName5_), nameof(Covered_MiddleInitial5_), nameof(Covered_LastName5_), nameof(Covered_all_12_months5_), nameof(Jan5_), nameof(Feb5_), nameof(Mar5_), nameof(Apr5_), nameof(May5_), nameof(Jun5_), nameof(Jul5_), nameof(Aug5_), nameof(Sep5_), nameof(Oct5_), nameof(Nov5_), nameof(Dec5_) });

            // Worked case for row 6: all-12 and Jun6_ both ticked.
            // !Covered_all_12_months6_.IsTrue() is false, and !Jun6_.IsTrue() makes the && chain
            // false. false || false is false, so ValidateFalse flags row 6.
            ValidateFalse(
                !Covered_all_12_months6_.IsTrue() ||
                !Jan6_.IsTrue() && !Feb6_.IsTrue() && !Mar6_.IsTrue() && !Apr6_.IsTrue() &&
                !May6_.IsTrue() && !Jun6_.IsTrue() && !Jul6_.IsTrue() && !Aug6_.IsTrue() &&
                !Sep6_.IsTrue() && !Oct6_.IsTrue() && !Nov6_.IsTrue() && !Dec6_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName6_), nameof(Covered_MiddleInitial6_), nameof(Covered_LastName6_), nameof(Covered_all_12_months6_), nameof(Jan6_), nameof(Feb6_), nameof(Mar6_), nameof(Apr6_), nameof(May6_), nameof(Jun6_), nameof(Jul6_), nameof(Aug6_), nameof(Sep6_), nameof(Oct6_), nameof(Nov6_), nameof(Dec6_) });

            // A completely blank row 7 passes, since the all-12 box is clear and the left operand
            // is already true. Empty rows produce nothing from this rule.
            ValidateFalse(
                !Covered_all_12_months7_.IsTrue() ||
                !Jan7_.IsTrue() && !Feb7_.IsTrue() && !Mar7_.IsTrue() && !Apr7_.IsTrue() &&
                !May7_.IsTrue() && !Jun7_.IsTrue() && !Jul7_.IsTrue() && !Aug7_.IsTrue() &&
                !Sep7_.IsTrue() && !Oct7_.IsTrue() && !Nov7_.IsTrue() && !Dec7_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName7_), nameof(Covered_MiddleInitial7_), nameof(Covered_LastName7_), nameof(Covered_all_12_months7_), nameof(Jan7_), nameof(Feb7_), nameof(Mar7_), nameof(Apr7_), nameof(May7_), nameof(Jun7_), nameof(Jul7_), nameof(Aug7_), nameof(Sep7_), nameof(Oct7_), nameof(Nov7_), nameof(Dec7_) });

            // Ticking all twelve months for row 8 without the all-12 box passes, because the left
            // operand is true. Ticking all twelve months together with the all-12 box is flagged,
            // as is all-12 with even one month.
            ValidateFalse(
                !Covered_all_12_months8_.IsTrue() ||
                !Jan8_.IsTrue() && !Feb8_.IsTrue() && !Mar8_.IsTrue() && !Apr8_.IsTrue() &&
                !May8_.IsTrue() && !Jun8_.IsTrue() && !Jul8_.IsTrue() && !Aug8_.IsTrue() &&
                !Sep8_.IsTrue() && !Oct8_.IsTrue() && !Nov8_.IsTrue() && !Dec8_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName8_), nameof(Covered_MiddleInitial8_), nameof(Covered_LastName8_), nameof(Covered_all_12_months8_), nameof(Jan8_), nameof(Feb8_), nameof(Mar8_), nameof(Apr8_), nameof(May8_), nameof(Jun8_), nameof(Jul8_), nameof(Aug8_), nameof(Sep8_), nameof(Oct8_), nameof(Nov8_), nameof(Dec8_) });

            // The nameof array for row 9 matches the one used by the row 9 month requirement rule,
            // so both messages point at the same sixteen fields: three names, the all-12 box and
            // twelve months.
            ValidateFalse(
                !Covered_all_12_months9_.IsTrue() ||
                !Jan9_.IsTrue() && !Feb9_.IsTrue() && !Mar9_.IsTrue() && !Apr9_.IsTrue() &&
                !May9_.IsTrue() && !Jun9_.IsTrue() && !Jul9_.IsTrue() && !Aug9_.IsTrue() &&
                !Sep9_.IsTrue() && !Oct9_.IsTrue() && !Nov9_.IsTrue() && !Dec9_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName9_), nameof(Covered_MiddleInitial9_), nameof(Covered_LastName9_), nameof(Covered_all_12_months9_), nameof(Jan9_), nameof(Feb9_), nameof(Mar9_), nameof(Apr9_), nameof(May9_), nameof(Jun9_), nameof(Jul9_), nameof(Aug9_), nameof(Sep9_), nameof(Oct9_), nameof(Nov9_), nameof(Dec9_) });

            // The expression has no parentheses, and adding them changes its meaning. Wrapping the
            // first two operands as (!all-12 || !Jan10_) && ... would make a row with only Feb10_
            // ticked and all-12 clear evaluate to false, so that row would be flagged.
            ValidateFalse(
                !Covered_all_12_months10_.IsTrue() ||
                !Jan10_.IsTrue() && !Feb10_.IsTrue() && !Mar10_.IsTrue() && !Apr10_.IsTrue() &&
                !May10_.IsTrue() && !Jun10_.IsTrue() && !Jul10_.IsTrue() && !Aug10_.IsTrue() &&
                !Sep10_.IsTrue() && !Oct10_.IsTrue() && !Nov10_.IsTrue() && !Dec10_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName10_), nameof(Covered_MiddleInitial10_), nameof(Covered_LastName10_), nameof(Covered_all_12_months10_), nameof(Jan10_), nameof(Feb10_), nameof(Mar10_), nameof(Apr10_), nameof(May10_), nameof(Jun10_), nameof(Jul10_), nameof(Aug10_), nameof(Sep10_), nameof(Oct10_), nameof(Nov10_), nameof(Dec10_) });

            // Together with the ValidateTrue month rule for row 11, this gives each named row
            // exactly one column. Nothing ticked is caught by that rule; both columns ticked is
            // caught here; all-12 alone, or months alone, passes both.
            ValidateFalse(
                !Covered_all_12_months11_.IsTrue() ||
                !Jan11_.IsTrue() && !Feb11_.IsTrue() && !Mar11_.IsTrue() && !Apr11_.IsTrue() &&
                !May11_.IsTrue() && !Jun11_.IsTrue() && !Jul11_.IsTrue() && !Aug11_.IsTrue() &&
                !Sep11_.IsTrue() && !Oct11_.IsTrue() && !Nov11_.IsTrue() && !Dec11_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName11_), nameof(Covered_MiddleInitial11_), nameof(Covered_LastName11_), nameof(Covered_all_12_months11_), nameof(Jan11_), nameof(Feb11_), nameof(Mar11_), nameof(Apr11_), nameof(May11_), nameof(Jun11_), nameof(Jul11_), nameof(Aug11_), nameof(Sep11_), nameof(Oct11_), nameof(Nov11_), nameof(Dec11_) });

            // By De Morgan the condition equals not (all-12 and any month). For row 12 it is
            // false, and the row is flagged, only in the single case where both columns carry a
            // tick.
            ValidateFalse(
                !Covered_all_12_months12_.IsTrue() ||
                !Jan12_.IsTrue() && !Feb12_.IsTrue() && !Mar12_.IsTrue() && !Apr12_.IsTrue() &&
                !May12_.IsTrue() && !Jun12_.IsTrue() && !Jul12_.IsTrue() && !Aug12_.IsTrue() &&
                !Sep12_.IsTrue() && !Oct12_.IsTrue() && !Nov12_.IsTrue() && !Dec12_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName12_), nameof(Covered_MiddleInitial12_), nameof(Covered_LastName12_), nameof(Covered_all_12_months12_), nameof(Jan12_), nameof(Feb12_), nameof(Mar12_), nameof(Apr12_), nameof(May12_), nameof(Jun12_), nameof(Jul12_), nameof(Aug12_), nameof(Sep12_), nameof(Oct12_), nameof(Nov12_), nameof(Dec12_) });

            // Row 13 has thirteen checkboxes in the condition. When the all-12 box is ticked,
            // evaluation walks the months in order from Jan13_ and stops at the first ticked one,
            // since a false operand ends the && chain.
            ValidateFalse(
                !Covered_all_12_months13_.IsTrue() ||
                !Jan13_.IsTrue() && !Feb13_.IsTrue() && !Mar13_.IsTrue() && !Apr13_.IsTrue() &&
                !May13_.IsTrue() && !Jun13_.IsTrue() && !Jul13_.IsTrue() && !Aug13_.IsTrue() &&
                !Sep13_.IsTrue() && !Oct13_.IsTrue() && !Nov13_.IsTrue() && !Dec13_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName13_), nameof(Covered_MiddleInitial13_), nameof(Covered_LastName13_), nameof(Covered_all_12_months13_), nameof(Jan13_), nameof(Feb13_), nameof(Mar13_), nameof(Apr13_), nameof(May13_), nameof(Jun13_), nameof(Jul13_), nameof(Aug13_), nameof(Sep13_), nameof(Oct13_), nameof(Nov13_), nameof(Dec13_) });

            // When this block is copied, the row suffix appears thirteen times in the condition
            // and sixteen times in the nameof array, and all twenty-nine occurrences for row 14
            // must agree.
            ValidateFalse(
                !Covered_all_12_months14_.IsTrue() ||
                !Jan14_.IsTrue() && !Feb14_.IsTrue() && !Mar14_.IsTrue() && !Apr14_.IsTrue() &&
                !May14_.IsTrue() && !Jun14_.IsTrue() && !Jul14_.IsTrue() && !Aug14_.IsTrue() &&
                !Sep14_.IsTrue() && !Oct14_.IsTrue() && !Nov14_.IsTrue() && !Dec14_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName14_), nameof(Covered_MiddleInitial14_), nameof(Covered_LastName14_), nameof(Covered_all_12_months14_), nameof(Jan14_), nameof(Feb14_), nameof(Mar14_), nameof(Apr14_), nameof(May14_), nameof(Jun14_), nameof(Jul14_), nameof(Aug14_), nameof(Sep14_), nameof(Oct14_), nameof(Nov14_), nameof(Dec14_) });

            // Despite its wording, the message for row 15 is raised only when both columns are
            // ticked. A named row with neither column ticked passes this call and is handled by
            // the earlier month requirement call.
            ValidateFalse(
                !Covered_all_12_months15_.IsTrue() ||
                !Jan15_.IsTrue() && !Feb15_.IsTrue() && !Mar15_.IsTrue() && !Apr15_.IsTrue() &&
                !May15_.IsTrue() && !Jun15_.IsTrue() && !Jul15_.IsTrue() && !Aug15_.IsTrue() &&
                !Sep15_.IsTrue() && !Oct15_.IsTrue() && !Nov15_.IsTrue() && !Dec15_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName15_), nameof(Covered_MiddleInitial15_), nameof(Covered_LastName15_), nameof(Covered_all_12_months15_), nameof(Jan15_), nameof(Feb15_), nameof(Mar15_), nameof(Apr15_), nameof(May15_), nameof(Jun15_), nameof(Jul15_), nameof(Aug15_), nameof(Sep15_), nameof(Oct15_), nameof(Nov15_), nameof(Dec15_) });

            // The three checks for row 16 sit in three separate blocks of this method: month
            // requirement, one-column rule and identifier rule. A change to how row 16 is
            // validated has to be made in all three places.
            ValidateFalse(
                !Covered_all_12_months16_.IsTrue() ||
                !Jan16_.IsTrue() && !Feb16_.IsTrue() && !Mar16_.IsTrue() && !Apr16_.IsTrue() &&
                !May16_.IsTrue() && !Jun16_.IsTrue() && !Jul16_.IsTrue() && !Aug16_.IsTrue() &&
                !Sep16_.IsTrue() && !Oct16_.IsTrue() && !Nov16_.IsTrue() && !Dec16_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName16_), nameof(Covered_MiddleInitial16_), nameof(Covered_LastName16_), nameof(Covered_all_12_months16_), nameof(Jan16_), nameof(Feb16_), nameof(Mar16_), nameof(Apr16_), nameof(May16_), nameof(Jun16_), nameof(Jul16_), nameof(Aug16_), nameof(Sep16_), nameof(Oct16_), nameof(Nov16_), nameof(Dec16_) });

            // Row 17 is the last call that carries the one-column message. The message string is
            // repeated as a literal in each call, so a change of wording has to be made in every
            // copy.
            ValidateFalse(
                !Covered_all_12_months17_.IsTrue() ||
                !Jan17_.IsTrue() && !Feb17_.IsTrue() && !Mar17_.IsTrue() && !Apr17_.IsTrue() &&
                !May17_.IsTrue() && !Jun17_.IsTrue() && !Jul17_.IsTrue() && !Aug17_.IsTrue() &&
                !Sep17_.IsTrue() && !Oct17_.IsTrue() && !Nov17_.IsTrue() && !Dec17_.IsTrue(),
                "Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",
                new[] { nameof(Covered_FirstName17_), nameof(Covered_MiddleInitial17_), nameof(Covered_LastName17_), nameof(Covered_all_12_months17_), nameof(Jan17_), nameof(Feb17_), nameof(Mar17_), nameof(Apr17_), nameof(May17_), nameof(Jun17_), nameof(Jul17_), nameof(Aug17_), nameof(Sep17_), nameof(Oct17_), nameof(Nov17_), nameof(Dec17_) });

            // Row 18 carries the "select either box (d) or box (e)" wording rather than the "only
            // complete one column" wording used for rows 1 through 17. The condition and the
            // ValidateFalse call are the same as for the other rows.
            ValidateFalse(
                !Covered_all_12_months18_.IsTrue() ||
                !Jan18_.IsTrue() && !Feb18_.IsTrue() && !Mar18_.IsTrue() && !Apr18_.IsTrue() &&
                !May18_.IsTrue() && !Jun18_.IsTrue() && !Jul18_.IsTrue() && !Aug18_.IsTrue() &&
                !Sep18_.IsTrue() && !Oct18_.IsTrue() && !Nov18_.IsTrue() && !Dec18_.IsTrue(),
                "You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",
                new[] { nameof(Covered_FirstName18_), nameof(Covered_MiddleInitial18_), nameof(Covered_LastName18_), nameof(Covered_all_12_months18_), nameof(Jan18_), nameof(Feb18_), nameof(Mar18_), nameof(Apr18_), nameof(May18_), nameof(Jun18_), nameof(Jul18_), nameof(Aug18_), nameof(Sep18_), nameof(Oct18_), nameof(Nov18_), nameof(Dec18_) });

            // For row 1 the rule fires when a name is present and the SSN and DOB fields are both
            // empty or both filled. Example: first name set, SSN filled, DOB empty: the second
            // bracket is false and the first is false, so nothing applies. With SSN and DOB both
            // empty, the first bracket is true and the message applies.
            ValidateTrue(
                 (!Covered_FirstName1_.IsEmpty() || !Covered_MiddleInitial1_.IsEmpty() || !Covered_LastName1_.IsEmpty()) &&
                ((Covered_SSN_TIN1_.IsEmpty() && Covered_DOB1_.IsEmpty()) || (!Covered_SSN_TIN1_.IsEmpty() && !Covered_DOB1_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName1_), nameof(Covered_MiddleInitial1_), nameof(Covered_LastName1_), nameof(Covered_SSN_TIN1_), nameof(Covered_DOB1_) });

            // The name test gates the whole rule. A row 2 with text in Covered_SSN_TIN2_ but no
            // name is skipped here, and && stops before the identifier fields are read.
            ValidateTrue(
                 (!Covered_FirstName2_.IsEmpty() || !Covered_MiddleInitial2_.IsEmpty() || !Covered_LastName2_.IsEmpty()) &&
                ((Covered_SSN_TIN2_.IsEmpty() && Covered_DOB2_.IsEmpty()) || (!Covered_SSN_TIN2_.IsEmpty() && !Covered_DOB2_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName2_), nameof(Covered_MiddleInitial2_), nameof(Covered_LastName2_), nameof(Covered_SSN_TIN2_), nameof(Covered_DOB2_) });

            // Both identifiers filled for row 3 makes the second bracket true, so with a name
            // present the message applies. It states "not both", but the same call also covers the
            // case of neither being filled.
            ValidateTrue(
                 (!Covered_FirstName3_.IsEmpty() || !Covered_MiddleInitial3_.IsEmpty() || !Covered_LastName3_.IsEmpty()) &&
                ((Covered_SSN_TIN3_.IsEmpty() && Covered_DOB3_.IsEmpty()) || (!Covered_SSN_TIN3_.IsEmpty() && !Covered_DOB3_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName3_), nameof(Covered_MiddleInitial3_), nameof(Covered_LastName3_), nameof(Covered_SSN_TIN3_), nameof(Covered_DOB3_) });

            // This is the same either-or test as the unsuffixed SSN_TIN_ and Date_of_birth_ rule
            // near the top. Here it applies to row 4's covered fields and only after the name test
            // passes.
            ValidateTrue(
                 (!Covered_FirstName4_.IsEmpty() || !Covered_MiddleInitial4_.IsEmpty() || !Covered_LastName4_.IsEmpty()) &&
                ((Covered_SSN_TIN4_.IsEmpty() && Covered_DOB4_.IsEmpty()) || (!Covered_SSN_TIN4_.IsEmpty() && !Covered_DOB4_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName4_), nameof(Covered_MiddleInitial4_), nameof(Covered_LastName4_), nameof(Covered_SSN_TIN4_), nameof(Covered_DOB4_) });

            // The nameof array for row 5 lists the three name fields plus SSN and DOB, five in
            // all. No month box appears, so this message is tied to the identity columns only.
            ValidateTrue(
                 (!Covered_FirstName5_.IsEmpty() || !Covered_MiddleInitial5_.IsEmpty() || !Covered_LastName5_.IsEmpty()) &&
                ((Covered_SSN_TIN5_.IsEmpty() && Covered_DOB5_.IsEmpty()) || (!Covered_SSN_TIN5_.IsEmpty() && !Covered_DOB5_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName5_), nameof(Covered_MiddleInitial5_), nameof(Covered_LastName5_), nameof(Covered_SSN_TIN5_), nameof(Covered_DOB5_) });

            // If none of the row 6 name fields holds text, the left operand is false and neither
            // Covered_SSN_TIN6_ nor Covered_DOB6_ is evaluated.
            ValidateTrue(
                 (!Covered_FirstName6_.IsEmpty() || !Covered_MiddleInitial6_.IsEmpty() || !Covered_LastName6_.IsEmpty()) &&
                ((Covered_SSN_TIN6_.IsEmpty() && Covered_DOB6_.IsEmpty()) || (!Covered_SSN_TIN6_.IsEmpty() && !Covered_DOB6_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName6_), nameof(Covered_MiddleInitial6_), nameof(Covered_LastName6_), nameof(Covered_SSN_TIN6_), nameof(Covered_DOB6_) });

            // Both single-identifier cases pass for row 7. SSN filled with DOB empty passes, and
            // so does DOB filled with SSN empty, since in each case one field is empty and the
            // other is not.
            ValidateTrue(
                 (!Covered_FirstName7_.IsEmpty() || !Covered_MiddleInitial7_.IsEmpty() || !Covered_LastName7_.IsEmpty()) &&
                ((Covered_SSN_TIN7_.IsEmpty() && Covered_DOB7_.IsEmpty()) || (!Covered_SSN_TIN7_.IsEmpty() && !Covered_DOB7_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName7_), nameof(Covered_MiddleInitial7_), nameof(Covered_LastName7_), nameof(Covered_SSN_TIN7_), nameof(Covered_DOB7_) });

            // The rule tests presence only, through IsEmpty. Nothing here checks the shape of the
            // SSN or TIN value or of the date for row 8.
            ValidateTrue(
                 (!Covered_FirstName8_.IsEmpty() || !Covered_MiddleInitial8_.IsEmpty() || !Covered_LastName8_.IsEmpty()) &&
                ((Covered_SSN_TIN8_.IsEmpty() && Covered_DOB8_.IsEmpty()) || (!Covered_SSN_TIN8_.IsEmpty() && !Covered_DOB8_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName8_), nameof(Covered_MiddleInitial8_), nameof(Covered_LastName8_), nameof(Covered_SSN_TIN8_), nameof(Covered_DOB8_) });

            // The very first call in the method also reads Covered_SSN_TIN1_ and Covered_DOB1_,
            // but only for row 1 and only to decide whether that row counts as absent. Row 9 has
            // no such presence rule.
            ValidateTrue(
                 (!Covered_FirstName9_.IsEmpty() || !Covered_MiddleInitial9_.IsEmpty() || !Covered_LastName9_.IsEmpty()) &&
                ((Covered_SSN_TIN9_.IsEmpty() && Covered_DOB9_.IsEmpty()) || (!Covered_SSN_TIN9_.IsEmpty() && !Covered_DOB9_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName9_), nameof(Covered_MiddleInitial9_), nameof(Covered_LastName9_), nameof(Covered_SSN_TIN9_), nameof(Covered_DOB9_) });

            // When this block is copied, the suffix appears seven times in the row 10 condition
            // (three names, SSN twice, DOB twice) and five times in the nameof array.
            ValidateTrue(
                 (!Covered_FirstName10_.IsEmpty() || !Covered_MiddleInitial10_.IsEmpty() || !Covered_LastName10_.IsEmpty()) &&
                ((Covered_SSN_TIN10_.IsEmpty() && Covered_DOB10_.IsEmpty()) || (!Covered_SSN_TIN10_.IsEmpty() && !Covered_DOB10_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName10_), nameof(Covered_MiddleInitial10_), nameof(Covered_LastName10_), nameof(Covered_SSN_TIN10_), nameof(Covered_DOB10_) });

            // Four identifier cases for a named row 11: both empty fires, both filled fires, and
            // either one alone passes.
            ValidateTrue(
                 (!Covered_FirstName11_.IsEmpty() || !Covered_MiddleInitial11_.IsEmpty() || !Covered_LastName11_.IsEmpty()) &&
                ((Covered_SSN_TIN11_.IsEmpty() && Covered_DOB11_.IsEmpty()) || (!Covered_SSN_TIN11_.IsEmpty() && !Covered_DOB11_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName11_), nameof(Covered_MiddleInitial11_), nameof(Covered_LastName11_), nameof(Covered_SSN_TIN11_), nameof(Covered_DOB11_) });

            // As in the month rules, a middle initial alone counts as a name. Text only in
            // Covered_MiddleInitial12_ makes row 12 require exactly one identifier.
            ValidateTrue(
                 (!Covered_FirstName12_.IsEmpty() || !Covered_MiddleInitial12_.IsEmpty() || !Covered_LastName12_.IsEmpty()) &&
                ((Covered_SSN_TIN12_.IsEmpty() && Covered_DOB12_.IsEmpty()) || (!Covered_SSN_TIN12_.IsEmpty() && !Covered_DOB12_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName12_), nameof(Covered_MiddleInitial12_), nameof(Covered_LastName12_), nameof(Covered_SSN_TIN12_), nameof(Covered_DOB12_) });

            // The message for row 13 is the same literal as in the unsuffixed rule near the top.
            // Only the field names passed distinguish a row 13 message from that one.
            ValidateTrue(
                 (!Covered_FirstName13_.IsEmpty() || !Covered_MiddleInitial13_.IsEmpty() || !Covered_LastName13_.IsEmpty()) &&
                ((Covered_SSN_TIN13_.IsEmpty() && Covered_DOB13_.IsEmpty()) || (!Covered_SSN_TIN13_.IsEmpty() && !Covered_DOB13_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName13_), nameof(Covered_MiddleInitial13_), nameof(Covered_LastName13_), nameof(Covered_SSN_TIN13_), nameof(Covered_DOB13_) });

            // The name test here is the same one the month requirement rule uses for row 14. A row
            // that is checked for an identifier is therefore also checked for having a month
            // column.
            ValidateTrue(
                 (!Covered_FirstName14_.IsEmpty() || !Covered_MiddleInitial14_.IsEmpty() || !Covered_LastName14_.IsEmpty()) &&
                ((Covered_SSN_TIN14_.IsEmpty() && Covered_DOB14_.IsEmpty()) || (!Covered_SSN_TIN14_.IsEmpty() && !Covered_DOB14_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName14_), nameof(Covered_MiddleInitial14_), nameof(Covered_LastName14_), nameof(Covered_SSN_TIN14_), nameof(Covered_DOB14_) });

            // Worked case for row 15: last name set, DOB filled, SSN empty. The first bracket is
            // false because DOB has text, and the second is false because SSN is empty, so the
            // message does not apply.
            ValidateTrue(
                 (!Covered_FirstName15_.IsEmpty() || !Covered_MiddleInitial15_.IsEmpty() || !Covered_LastName15_.IsEmpty()) &&
                ((Covered_SSN_TIN15_.IsEmpty() && Covered_DOB15_.IsEmpty()) || (!Covered_SSN_TIN15_.IsEmpty() && !Covered_DOB15_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName15_), nameof(Covered_MiddleInitial15_), nameof(Covered_LastName15_), nameof(Covered_SSN_TIN15_), nameof(Covered_DOB15_) });

            // Row 16 follows the same pattern. A named row with only the SSN or only the DOB
            // passes, while one with both or neither brings up the either-or message.
            ValidateTrue(
                 (!Covered_FirstName16_.IsEmpty() || !Covered_MiddleInitial16_.IsEmpty() || !Covered_LastName16_.IsEmpty()) &&
                ((Covered_SSN_TIN16_.IsEmpty() && Covered_DOB16_.IsEmpty()) || (!Covered_SSN_TIN16_.IsEmpty() && !Covered_DOB16_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName16_), nameof(Covered_MiddleInitial16_), nameof(Covered_LastName16_), nameof(Covered_SSN_TIN16_), nameof(Covered_DOB16_) });

            // Row 17 checks only its own pair. An identifier entered in a neighbouring row does
            // not satisfy the rule for a name entered in row 17.
            ValidateTrue(
                 (!Covered_FirstName17_.IsEmpty() || !Covered_MiddleInitial17_.IsEmpty() || !Covered_LastName17_.IsEmpty()) &&
                ((Covered_SSN_TIN17_.IsEmpty() && Covered_DOB17_.IsEmpty()) || (!Covered_SSN_TIN17_.IsEmpty() && !Covered_DOB17_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName17_), nameof(Covered_MiddleInitial17_), nameof(Covered_LastName17_), nameof(Covered_SSN_TIN17_), nameof(Covered_DOB17_) });

            // This is the last call in the method, covering row 18. Nothing after it combines or
            // counts the outcomes, and the method simply returns once this condition has been
            // evaluated and passed on.
            ValidateTrue(
                 (!Covered_FirstName18_.IsEmpty() || !Covered_MiddleInitial18_.IsEmpty() || !Covered_LastName18_.IsEmpty()) &&
                ((Covered_SSN_TIN18_.IsEmpty() && Covered_DOB18_.IsEmpty()) || (!Covered_SSN_TIN18_.IsEmpty() && !Covered_DOB18_.IsEmpty())),
                "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
                new[] { nameof(Covered_FirstName18_), nameof(Covered_MiddleInitial18_), nameof(Covered_LastName18_), nameof(Covered_SSN_TIN18_), nameof(Covered_DOB18_) });
        }

    }
}
