<?xml version="1.0" encoding="utf-8"?>
<!-- Widok faktury FA (2) jako jedna strona HTML: strony, daty, wiersze, sumy według stawek, płatność, numer KSeF i opis. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:fa="http://crd.gov.pl/wzor/2023/06/29/12648/" exclude-result-prefixes="fa">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>
  <xsl:param name="ksefNumber"/>
  <xsl:param name="note"/>

  <xsl:template match="/fa:Faktura">
    <html>
      <head>
        <meta charset="utf-8"/>
        <style>
          body { font-family: Segoe UI, sans-serif; font-size: 12px; }
          table { border-collapse: collapse; margin-bottom: 12px; }
          th, td { border: 1px solid #ccc; padding: 3px 6px; text-align: left; }
          td.kwota { text-align: right; }
        </style>
      </head>
      <body>
        <h2>Faktura nr <xsl:value-of select="fa:Fa/fa:P_2"/></h2>
        <p>Numer KSeF: <span id="ksef"><xsl:value-of select="$ksefNumber"/></span></p>
        <p>
          Data wystawienia: <xsl:value-of select="fa:Fa/fa:P_1"/>
          <xsl:if test="fa:Fa/fa:P_1M">, <xsl:value-of select="fa:Fa/fa:P_1M"/></xsl:if>
          <xsl:if test="fa:Fa/fa:P_6"><br/>Data sprzedaży: <xsl:value-of select="fa:Fa/fa:P_6"/></xsl:if>
        </p>
        <table>
          <tr><th>Sprzedawca</th><th>Nabywca</th></tr>
          <tr>
            <td><xsl:apply-templates select="fa:Podmiot1"/></td>
            <td><xsl:apply-templates select="fa:Podmiot2"/></td>
          </tr>
        </table>
        <table>
          <tr><th>Lp.</th><th>Nazwa</th><th>J.m.</th><th>Ilość</th><th>Cena netto</th><th>Wartość netto</th><th>Stawka VAT</th></tr>
          <xsl:for-each select="fa:Fa/fa:FaWiersz">
            <tr>
              <td><xsl:value-of select="fa:NrWierszaFa"/></td>
              <td><xsl:value-of select="fa:P_7"/></td>
              <td><xsl:value-of select="fa:P_8A"/></td>
              <td class="kwota"><xsl:value-of select="fa:P_8B"/></td>
              <td class="kwota"><xsl:value-of select="fa:P_9A"/></td>
              <td class="kwota"><xsl:value-of select="fa:P_11"/></td>
              <td><xsl:value-of select="fa:P_12"/></td>
            </tr>
          </xsl:for-each>
        </table>
        <table>
          <tr><th>Stawka</th><th>Netto</th><th>VAT</th></tr>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">23% / 22%</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_1"/><xsl:with-param name="vat" select="fa:Fa/fa:P_14_1"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">8% / 7%</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_2"/><xsl:with-param name="vat" select="fa:Fa/fa:P_14_2"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">5%</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_3"/><xsl:with-param name="vat" select="fa:Fa/fa:P_14_3"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">ryczałt dla taksówek</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_4"/><xsl:with-param name="vat" select="fa:Fa/fa:P_14_4"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">OSS</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_5"/><xsl:with-param name="vat" select="fa:Fa/fa:P_14_5"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">0%</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_6_1"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">0% WDT</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_6_2"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">0% eksport</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_6_3"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">zw</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_7"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">np</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_8"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">np (art. 100 ust. 1 pkt 4)</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_9"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">oo</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_10"/></xsl:call-template>
          <xsl:call-template name="stawka"><xsl:with-param name="nazwa">marża</xsl:with-param><xsl:with-param name="netto" select="fa:Fa/fa:P_13_11"/></xsl:call-template>
        </table>
        <p><b>Razem do zapłaty: <xsl:value-of select="fa:Fa/fa:P_15"/>&#160;<xsl:value-of select="fa:Fa/fa:KodWaluty"/></b></p>
        <xsl:for-each select="fa:Fa/fa:Platnosc">
          <p>
            <xsl:for-each select="fa:TerminPlatnosci">Termin płatności: <xsl:value-of select="fa:Termin"/><br/></xsl:for-each>
            <xsl:for-each select="fa:RachunekBankowy">Rachunek: <xsl:value-of select="fa:NrRB"/><xsl:if test="fa:NazwaBanku"> (<xsl:value-of select="fa:NazwaBanku"/>)</xsl:if><br/></xsl:for-each>
            <xsl:if test="fa:DataZaplaty">Zapłacono: <xsl:value-of select="fa:DataZaplaty"/></xsl:if>
          </p>
        </xsl:for-each>
        <p>Opis: <span id="opis"><xsl:value-of select="$note"/></span></p>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="fa:Podmiot1 | fa:Podmiot2">
    NIP: <xsl:value-of select="concat(fa:DaneIdentyfikacyjne/fa:NIP, fa:DaneIdentyfikacyjne/fa:KodUE, fa:DaneIdentyfikacyjne/fa:NrVatUE, fa:DaneIdentyfikacyjne/fa:NrID)"/><br/>
    <xsl:value-of select="fa:DaneIdentyfikacyjne/fa:Nazwa"/><br/>
    <xsl:value-of select="fa:Adres/fa:AdresL1"/><br/>
    <xsl:if test="fa:Adres/fa:AdresL2"><xsl:value-of select="fa:Adres/fa:AdresL2"/><br/></xsl:if>
    <xsl:value-of select="fa:Adres/fa:KodKraju"/>
  </xsl:template>

  <xsl:template name="stawka">
    <xsl:param name="nazwa"/>
    <xsl:param name="netto"/>
    <xsl:param name="vat"/>
    <xsl:if test="$netto">
      <tr><td><xsl:value-of select="$nazwa"/></td><td class="kwota"><xsl:value-of select="$netto"/></td><td class="kwota"><xsl:value-of select="$vat"/></td></tr>
    </xsl:if>
  </xsl:template>
</xsl:stylesheet>
