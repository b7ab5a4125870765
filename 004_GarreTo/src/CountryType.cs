namespace GarreTo {

    using System.Xml.Serialization;


    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "http://www.facturae.es/Facturae/2007/v3.1/Facturae")]
    [System.Runtime.InteropServices.ComVisible(true)]
    public enum CountryType {
        
        [System.Xml.Serialization.XmlEnumAttribute("AFG")]
        AFGHANISTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("ALB")]
        ALBANIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("DZA")]
        ALGERIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ASM")]
        AMERICAN_SAMOA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AND")]
        ANDORRA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AGO")]
        ANGOLA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AIA")]
        ANGUILLA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ATA")]
        ANTARCTICA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ATG")]
        ANTIGUA_AND_BARBUDA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ARG")]
        ARGENTINA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ARM")]
        ARMENIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ABW")]
        ARUBA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AUS")]
        AUSTRALIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AUT")]
        AUSTRIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("AZE")]
        AZERBAIJAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("BHS")]
        BAHAMAS,
        
        [System.Xml.Serialization.XmlEnumAttribute("BHR")]
        BAHRAIN,
        
        [System.Xml.Serialization.XmlEnumAttribute("BGD")]
        BANGLADESH,
        
        [System.Xml.Serialization.XmlEnumAttribute("BRB")]
        BARBADOS,
        
        [System.Xml.Serialization.XmlEnumAttribute("BLR")]
        BELARUS,
        
        [System.Xml.Serialization.XmlEnumAttribute("BEL")]
        BELGIUM,
        
        [System.Xml.Serialization.XmlEnumAttribute("BLZ")]
        BELIZE,
        
        [System.Xml.Serialization.XmlEnumAttribute("BEN")]
        BENIN,
        
        [System.Xml.Serialization.XmlEnumAttribute("BMU")]
        BERMUDA,
        
        [System.Xml.Serialization.XmlEnumAttribute("BTN")]
        BHUTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("BOL")]
        BOLIVIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("BIH")]
        BOSNIA_AND_HERZEGOWINA,
        
        [System.Xml.Serialization.XmlEnumAttribute("BWA")]
        BOTSWANA,
        
        [System.Xml.Serialization.XmlEnumAttribute("BVT")]
        BOUVET_ISLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("BRA")]
        BRAZIL,
        
        [System.Xml.Serialization.XmlEnumAttribute("IOT")]
        BRITISH_INDIAN_OCEAN_TERRITORY,
        
        [System.Xml.Serialization.XmlEnumAttribute("BRN")]
        BRUNEI_DARUSSALAM,
        
        [System.Xml.Serialization.XmlEnumAttribute("BGR")]
        BULGARIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("BFA")]
        BURKINA_FASO,
        
        [System.Xml.Serialization.XmlEnumAttribute("BDI")]
        BURUNDI,
        
        [System.Xml.Serialization.XmlEnumAttribute("KHM")]
        CAMBODIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CMR")]
        CAMEROON,
        
        [System.Xml.Serialization.XmlEnumAttribute("CAN")]
        CANADA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CPV")]
        CAPE_VERDE,
        
        [System.Xml.Serialization.XmlEnumAttribute("CYM")]
        CAYMAN_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("CAF")]
        CENTRAL_AFRICAN_REPUBLIC,
        
        [System.Xml.Serialization.XmlEnumAttribute("TCD")]
        CHAD,
        
        [System.Xml.Serialization.XmlEnumAttribute("CHL")]
        CHILE,
        
        [System.Xml.Serialization.XmlEnumAttribute("CHN")]
        CHINA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CXR")]
        CHRISTMAS_ISLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("CCK")]
        COCOS_KEELING_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("COL")]
        COLOMBIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("COM")]
        COMOROS,
        
        [System.Xml.Serialization.XmlEnumAttribute("COG")]
        CONGO,
        
        [System.Xml.Serialization.XmlEnumAttribute("COK")]
        COOK_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("CRI")]
        COSTA_RICA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CIV")]
        COTE_DIVOIRE,
        
        [System.Xml.Serialization.XmlEnumAttribute("HRV")]
        CROATIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CUB")]
        CUBA,
        
        [System.Xml.Serialization.XmlEnumAttribute("CYP")]
        CYPRUS,
        
        [System.Xml.Serialization.XmlEnumAttribute("CZE")]
        CZECH_REPUBLIC,
        
        [System.Xml.Serialization.XmlEnumAttribute("DNK")]
        DENMARK,
        
        [System.Xml.Serialization.XmlEnumAttribute("DJI")]
        DJIBOUTI,
        
        [System.Xml.Serialization.XmlEnumAttribute("DMA")]
        DOMINICA,
        
        [System.Xml.Serialization.XmlEnumAttribute("DOM")]
        DOMINICAN_REPUBLIC,
        
        [System.Xml.Serialization.XmlEnumAttribute("TMP")]
        EAST_TIMOR,
        
        [System.Xml.Serialization.XmlEnumAttribute("ECU")]
        ECUADOR,
        
        [System.Xml.Serialization.XmlEnumAttribute("EGY")]
        EGYPT,
        
        [System.Xml.Serialization.XmlEnumAttribute("SLV")]
        EL_SALVADOR,

        [System.Xml.Serialization.XmlEnumAttribute("GNQ")]
        EQUATORIAL_GUINEA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ERI")]
        ERITREA,

        [System.Xml.Serialization.XmlEnumAttribute("EST")]
        ESTONIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ETH")]
        ETHIOPIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("FLK")]
        FALKLAND_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("FRO")]
        FAROE_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("FJI")]
        FIJI,
        
        [System.Xml.Serialization.XmlEnumAttribute("FIN")]
        FINLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("FRA")]
        FRANCE,
        
        [System.Xml.Serialization.XmlEnumAttribute("FXX")]
        FRANCE_METROPOLITAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("GUF")]
        FRENCH_GUIANA,
        
        [System.Xml.Serialization.XmlEnumAttribute("PYF")]
        FRENCH_POLYNESIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ATF")]
        FRENCH_SOUTHERN_TERRITORIES,
        
        [System.Xml.Serialization.XmlEnumAttribute("GAB")]
        GABON,
        
        [System.Xml.Serialization.XmlEnumAttribute("GMB")]
        GAMBIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("GEO")]
        GEORGIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("DEU")]
        GERMANY,
        
        [System.Xml.Serialization.XmlEnumAttribute("GHA")]
        GHANA,
        
        [System.Xml.Serialization.XmlEnumAttribute("GIB")]
        GIBRALTAR,
        
        [System.Xml.Serialization.XmlEnumAttribute("GRC")]
        GREECE,
        
        [System.Xml.Serialization.XmlEnumAttribute("GRL")]
        GREENLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("GRD")]
        GRENADA,
        
        [System.Xml.Serialization.XmlEnumAttribute("GLP")]
        GUADELOUPE,
        
        [System.Xml.Serialization.XmlEnumAttribute("GUM")]
        GUAM,
        
        [System.Xml.Serialization.XmlEnumAttribute("GTM")]
        GUATEMALA,
        
        [System.Xml.Serialization.XmlEnumAttribute("GIN")]
        GUINEA,
        
        [System.Xml.Serialization.XmlEnumAttribute("GNB")]
        GUINEA_BISSAU,
        
        [System.Xml.Serialization.XmlEnumAttribute("GUY")]
        GUYANA,
        
        [System.Xml.Serialization.XmlEnumAttribute("HTI")]
        HAITI,
        
        [System.Xml.Serialization.XmlEnumAttribute("HMD")]
        HEARD_AND_MC_DONALD_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("HND")]
        HONDURAS,
        
        [System.Xml.Serialization.XmlEnumAttribute("HKG")]
        HONG_KONG,
        
        [System.Xml.Serialization.XmlEnumAttribute("HUN")]
        HUNGARY,
        
        [System.Xml.Serialization.XmlEnumAttribute("ISL")]
        ICELAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("IND")]
        INDIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("IDN")]
        INDONESIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("IRN")]
        IRAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("IRQ")]
        IRAQ,
        
        [System.Xml.Serialization.XmlEnumAttribute("IRL")]
        IRELAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("ISR")]
        ISRAEL,
        
        [System.Xml.Serialization.XmlEnumAttribute("ITA")]
        ITALY,
        
        [System.Xml.Serialization.XmlEnumAttribute("JAM")]
        JAMAICA,
        
        [System.Xml.Serialization.XmlEnumAttribute("JPN")]
        JAPAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("JOR")]
        JORDAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("KAZ")]
        KAZAKHSTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("KEN")]
        KENYA,
        
        [System.Xml.Serialization.XmlEnumAttribute("KIR")]
        KIRIBATI,
        
        [System.Xml.Serialization.XmlEnumAttribute("PRK")]
        KOREA,
        
        _DPR,
        
        [System.Xml.Serialization.XmlEnumAttribute("KOR")]
        KOREA_REPUBLIC_OF,
        
        [System.Xml.Serialization.XmlEnumAttribute("KWT")]
        KUWAIT,
        
        [System.Xml.Serialization.XmlEnumAttribute("KGZ")]
        KYRGYZSTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("LAO")]
        LAO_PDR,
        
        [System.Xml.Serialization.XmlEnumAttribute("LVA")]
        LATVIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("LBN")]
        LEBANON,
        
        [System.Xml.Serialization.XmlEnumAttribute("LSO")]
        LESOTHO,
        
        [System.Xml.Serialization.XmlEnumAttribute("LBR")]
        LIBERIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("LBY")]
        LIBYAN_ARAB_JAMAHIRIYA,
        
        [System.Xml.Serialization.XmlEnumAttribute("LIE")]
        LIECHTENSTEIN,
        
        [System.Xml.Serialization.XmlEnumAttribute("LTU")]
        LITHUANIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("LUX")]
        LUXEMBOURG,
        
        [System.Xml.Serialization.XmlEnumAttribute("MAC")]
        MACAU,
        
        [System.Xml.Serialization.XmlEnumAttribute("MKD")]
        MACEDONIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("MDG")]
        MADAGASCAR,
        
        [System.Xml.Serialization.XmlEnumAttribute("MWI")]
        MALAWI,
        
        [System.Xml.Serialization.XmlEnumAttribute("MYS")]
        MALAYSIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("MDV")]
        MALDIVES,
        
        [System.Xml.Serialization.XmlEnumAttribute("MLI")]
        MALI,
        
        [System.Xml.Serialization.XmlEnumAttribute("MLT")]
        MALTA,
        
        [System.Xml.Serialization.XmlEnumAttribute("MHL")]
        MARSHALL_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("MTQ")]
        MARTINIQUE,
        
        [System.Xml.Serialization.XmlEnumAttribute("MRT")]
        MAURITANIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("MUS")]
        MAURITIUS,
        
        [System.Xml.Serialization.XmlEnumAttribute("MYT")]
        MAYOTTE,
        
        [System.Xml.Serialization.XmlEnumAttribute("MEX")]
        MEXICO,
        
        [System.Xml.Serialization.XmlEnumAttribute("FSM")]
        MICRONESIA,
        
        _FEDERATED_STATES_OF,
        
        [System.Xml.Serialization.XmlEnumAttribute("MDA")]
        MOLDOVA,
        
        _REPUBLIC_OF,
        
        [System.Xml.Serialization.XmlEnumAttribute("MCO")]
        MONACO,
        
        [System.Xml.Serialization.XmlEnumAttribute("MNG")]
        MONGOLIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("MSR")]
        MONTSERRAT,
        
        [System.Xml.Serialization.XmlEnumAttribute("MAR")]
        MOROCCO,
        
        [System.Xml.Serialization.XmlEnumAttribute("MOZ")]
        MOZAMBIQUE,
        
        [System.Xml.Serialization.XmlEnumAttribute("MMR")]
        MYANMAR,
        
        [System.Xml.Serialization.XmlEnumAttribute("NAM")]
        NAMIBIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("NRU")]
        NAURU,
        
        [System.Xml.Serialization.XmlEnumAttribute("NPL")]
        NEPAL,
        
        [System.Xml.Serialization.XmlEnumAttribute("NLD")]
        NETHERLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("ANT")]
        NETHERLANDS_ANTILLES,
        
        [System.Xml.Serialization.XmlEnumAttribute("NCL")]
        NEW_CALEDONIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("NZL")]
        NEW_ZEALAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("NIC")]
        NICARAGUA,
        
        [System.Xml.Serialization.XmlEnumAttribute("NER")]
        NIGER,
        
        [System.Xml.Serialization.XmlEnumAttribute("NGA")]
        NIGERIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("NIU")]
        NIUE,
        
        [System.Xml.Serialization.XmlEnumAttribute("NFK")]
        NORFOLK_ISLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("MNP")]
        NORTHERN_MARIANA_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("NOR")]
        NORWAY,
        
        [System.Xml.Serialization.XmlEnumAttribute("OMN")]
        OMAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("PAK")]
        PAKISTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("PLW")]
        PALAU,
        
        [System.Xml.Serialization.XmlEnumAttribute("PSE")]
        PALESTINIAN_AUTHORITY,
        
        [System.Xml.Serialization.XmlEnumAttribute("PAN")]
        PANAMA,
        
        [System.Xml.Serialization.XmlEnumAttribute("PNG")]
        PAPUA_NEW_GUINEA,
        
        [System.Xml.Serialization.XmlEnumAttribute("PRY")]
        PARAGUAY,
        
        [System.Xml.Serialization.XmlEnumAttribute("PER")]
        PERU,
        
        [System.Xml.Serialization.XmlEnumAttribute("PHL")]
        PHILIPPINES,
        
        [System.Xml.Serialization.XmlEnumAttribute("PCN")]
        PITCAIRN,
        
        [System.Xml.Serialization.XmlEnumAttribute("POL")]
        POLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("PRT")]
        PORTUGAL,
        
        [System.Xml.Serialization.XmlEnumAttribute("PRI")]
        PUERTO_RICO,
        
        [System.Xml.Serialization.XmlEnumAttribute("QAT")]
        QATAR,
        
        [System.Xml.Serialization.XmlEnumAttribute("REU")]
        REUNION,
        
        [System.Xml.Serialization.XmlEnumAttribute("ROM")]
        ROMANIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("RUS")]
        RUSSIAN_FEDERATION,
        
        [System.Xml.Serialization.XmlEnumAttribute("RWA")]
        RWANDA,
        
        [System.Xml.Serialization.XmlEnumAttribute("KNA")]
        SAINT_KITTS_AND_NEVIS,
        
        [System.Xml.Serialization.XmlEnumAttribute("LCA")]
        SAINT_LUCIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("VCT")]
        SAINT_VINCENT_AND_THE_GRENADINES,
        
        [System.Xml.Serialization.XmlEnumAttribute("WSM")]
        SAMOA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SMR")]
        SAN_MARINO,
        
        [System.Xml.Serialization.XmlEnumAttribute("STP")]
        SAO_TOME_AND_PRINCIPE,
        
        [System.Xml.Serialization.XmlEnumAttribute("SAU")]
        SAUDI_ARABIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SEN")]
        SENEGAL,
        
        [System.Xml.Serialization.XmlEnumAttribute("SYC")]
        SEYCHELLES,
        
        [System.Xml.Serialization.XmlEnumAttribute("SLE")]
        SIERRA_LEONE,
        
        [System.Xml.Serialization.XmlEnumAttribute("SGP")]
        SINGAPORE,
        
        [System.Xml.Serialization.XmlEnumAttribute("SVK")]
        SLOVAKIA_Slovak_Republic,
        
        [System.Xml.Serialization.XmlEnumAttribute("SVN")]
        SLOVENIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SLB")]
        SOLOMON_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("SOM")]
        SOMALIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ZAF")]
        SOUTH_AFRICA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SGS")]
        SOUTH_GEORGIA_SOUTH_SANDWICH_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("ESP")]
        SPAIN,

        [System.Xml.Serialization.XmlIgnore] ES = SPAIN,
        
        [System.Xml.Serialization.XmlEnumAttribute("LKA")]
        SRI_LANKA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SHN")]
        ST_HELENA,
        
        [System.Xml.Serialization.XmlEnumAttribute("SPM")]
        ST_PIERRE_AND_MIQUELON,
        
        [System.Xml.Serialization.XmlEnumAttribute("SDN")]
        SUDAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("SUR")]
        SURINAME,
        
        [System.Xml.Serialization.XmlEnumAttribute("SJM")]
        SVALBARD_AND_JAN_MAYEN_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("SWZ")]
        SWAZILAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("SWE")]
        SWEDEN,
        
        [System.Xml.Serialization.XmlEnumAttribute("CHE")]
        SWITZERLAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("SYR")]
        SYRIAN_ARAB_REPUBLIC,
        
        [System.Xml.Serialization.XmlEnumAttribute("TWN")]
        TAIWAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("TJK")]
        TAJIKISTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("TZA")]
        TANZANIA,
        
        _UNITED_REPUBLIC_OF,
        
        [System.Xml.Serialization.XmlEnumAttribute("THA")]
        THAILAND,
        
        [System.Xml.Serialization.XmlEnumAttribute("TGO")]
        TOGO,
        
        [System.Xml.Serialization.XmlEnumAttribute("TKL")]
        TOKELAU,
        
        [System.Xml.Serialization.XmlEnumAttribute("TON")]
        TONGA,
        
        [System.Xml.Serialization.XmlEnumAttribute("TTO")]
        TRINIDAD_AND_TOBAGO,
        
        [System.Xml.Serialization.XmlEnumAttribute("TUN")]
        TUNISIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("TUR")]
        TURKEY,
        
        [System.Xml.Serialization.XmlEnumAttribute("TKM")]
        TURKMENISTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("TCA")]
        TURKS_AND_CAICOS_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("TUV")]
        TUVALU,
        
        [System.Xml.Serialization.XmlEnumAttribute("UGA")]
        UGANDA,
        
        [System.Xml.Serialization.XmlEnumAttribute("UKR")]
        UKRAINE,
        
        [System.Xml.Serialization.XmlEnumAttribute("ARE")]
        UNITED_ARAB_EMIRATES,
        
        [System.Xml.Serialization.XmlEnumAttribute("GBR")]
        UNITED_KINGDOM,
        
        [System.Xml.Serialization.XmlEnumAttribute("USA")]
        UNITED_STATES,
        
        [System.Xml.Serialization.XmlEnumAttribute("UMI")]
        UNITED_STATES_MINOR_OUTLYING_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("URY")]
        URUGUAY,
        
        [System.Xml.Serialization.XmlEnumAttribute("UZB")]
        UZBEKISTAN,
        
        [System.Xml.Serialization.XmlEnumAttribute("VUT")]
        VANUATU,
        
        [System.Xml.Serialization.XmlEnumAttribute("VAT")]
        VATICAN_CITY_STATE_HOLY_SEE,
        
        [System.Xml.Serialization.XmlEnumAttribute("VEN")]
        VENEZUELA,
        
        [System.Xml.Serialization.XmlEnumAttribute("VNM")]
        VIET_NAM,
        
        [System.Xml.Serialization.XmlEnumAttribute("VGB")]
        VIRGIN_ISLANDS_BRITISH,
        
        [System.Xml.Serialization.XmlEnumAttribute("VIR")]
        VIRGIN_ISLANDS_US,
        
        [System.Xml.Serialization.XmlEnumAttribute("WLF")]
        WALLIS_AND_FUTUNA_ISLANDS,
        
        [System.Xml.Serialization.XmlEnumAttribute("ESH")]
        WESTERN_SAHARA,
        
        [System.Xml.Serialization.XmlEnumAttribute("YEM")]
        YEMEN,
        
        [System.Xml.Serialization.XmlEnumAttribute("YUG")]
        YUGOSLAVIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ZAR")]
        ZAIRE,
        
        [System.Xml.Serialization.XmlEnumAttribute("ZMB")]
        ZAMBIA,
        
        [System.Xml.Serialization.XmlEnumAttribute("ZWE")]
        ZIMBABWE,
    }
}
