// Stand-in for the Java side of the country code picker (com.teldaro) that its binding wraps: the selected country and the
// full number, read with libphonenumber as the Java library does; country names from .NET's region data.
using System.Globalization;
using Android.Content;
using Java.Interop;
using PhoneNumbers;

namespace JavaSide.com.teldaro
{
    [JavaClass("com/teldaro/CountryCodePicker")]
    public class CountryCodePicker
    {
        static readonly PhoneNumberUtil phones = PhoneNumberUtil.GetInstance();
        // The selected country's ISO code; at first the country of this machine's region, if it has a calling code.
        string nameCode = phones.GetCountryCodeForRegion(RegionInfo.CurrentRegion.TwoLetterISORegionName) > 0 ? RegionInfo.CurrentRegion.TwoLetterISORegionName : null;
        ulong carrierNumber;

        public CountryCodePicker(Context context) { }

        public void setCountryForNameCode(string countryNameCode)
        {
            if (phones.GetCountryCodeForRegion(countryNameCode?.ToUpperInvariant()) > 0)
                nameCode = countryNameCode.ToUpperInvariant();
        }

        public string getSelectedCountryNameCode() => nameCode;
        public string getSelectedCountryCode() => nameCode == null ? null : phones.GetCountryCodeForRegion(nameCode).ToString(CultureInfo.InvariantCulture);
        public string getSelectedCountryCodeWithPlus() => "+" + getSelectedCountryCode();
        public int getSelectedCountryCodeAsInt() => nameCode == null ? 0 : phones.GetCountryCodeForRegion(nameCode);
        public string getSelectedCountryEnglishName() => nameCode == null ? null : new RegionInfo(nameCode).EnglishName;

        // A number with its country code selects that country; the rest is the carrier number.
        public void setFullNumber(string fullNumber)
        {
            var number = phones.Parse(fullNumber, nameCode);
            nameCode = phones.GetRegionCodeForNumber(number) ?? phones.GetRegionCodeForCountryCode(number.CountryCode);
            carrierNumber = number.NationalNumber;
        }

        PhoneNumber Number => new PhoneNumber.Builder { CountryCode = getSelectedCountryCodeAsInt(), NationalNumber = carrierNumber }.Build();
        public string getFormattedFullNumber() => phones.Format(Number, PhoneNumberFormat.INTERNATIONAL);
        public bool isValidFullNumber() => phones.IsValidNumber(Number);
    }
}
