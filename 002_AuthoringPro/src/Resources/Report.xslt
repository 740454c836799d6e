<?xml version="1.0" encoding="utf-8"?>
<!-- Turns the XML log of a check (Report, XmlSerializer: Summary and List) into the HTML report. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>

  <xsl:template match="/Report">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=utf-8"/>
        <title>Check report - <xsl:value-of select="Summary/DocName"/></title>
        <style type="text/css">
          body { font-family: "Segoe UI", Meiryo, Arial, sans-serif; font-size: 10pt; color: #222; margin: 16px; }
          h1 { font-size: 16pt; border-bottom: 2px solid #2b579a; padding-bottom: 4px; }
          h2 { font-size: 13pt; color: #2b579a; margin-top: 24px; }
          table { border-collapse: collapse; margin: 4px 0 8px 0; }
          th, td { border: 1px solid #b0b0b0; padding: 2px 6px; text-align: left; vertical-align: top; }
          th { background: #e8eef7; font-weight: normal; white-space: nowrap; }
          td.num { text-align: right; }
          tr.ErrorLevel_Error td.level { color: #c00000; font-weight: bold; }
          tr.ErrorLevel_Coution td.level { color: #c07000; }
          tr.ErrorLevel_Information td.level { color: #2b579a; }
          tr.done td { color: #888; }
        </style>
      </head>
      <body>
        <h1>Check report</h1>
        <xsl:apply-templates select="Summary"/>
        <h2>Results</h2>
        <xsl:choose>
          <xsl:when test="List/ReportList">
            <table>
              <tr>
                <th>No.</th><th>Level</th><th>Check</th><th>Message</th><th>Detail</th>
                <th>Page</th><th>Line</th><th>Section</th><th>Object</th>
                <th>Converted</th><th>Excluded</th><th>Exclude reason</th>
              </tr>
              <xsl:for-each select="List/ReportList">
                <tr class="{ErrorLevel}">
                  <xsl:if test="Converted = 'true' or Excluded = 'true'">
                    <xsl:attribute name="class"><xsl:value-of select="ErrorLevel"/> done</xsl:attribute>
                  </xsl:if>
                  <td class="num"><xsl:value-of select="position()"/></td>
                  <td class="level"><xsl:call-template name="level"><xsl:with-param name="v" select="ErrorLevel"/></xsl:call-template></td>
                  <td><xsl:value-of select="substring-after(CheckType, 'CheckType_')"/></td>
                  <td><xsl:value-of select="Message"/></td>
                  <td><xsl:value-of select="Detail"/></td>
                  <td class="num"><xsl:call-template name="pos"><xsl:with-param name="v" select="Page"/></xsl:call-template></td>
                  <td class="num"><xsl:call-template name="pos"><xsl:with-param name="v" select="Line"/></xsl:call-template></td>
                  <td class="num"><xsl:call-template name="pos"><xsl:with-param name="v" select="SectionIndex"/></xsl:call-template></td>
                  <td><xsl:value-of select="ObjType"/></td>
                  <td><xsl:call-template name="yes"><xsl:with-param name="v" select="Converted"/></xsl:call-template></td>
                  <td><xsl:call-template name="yes"><xsl:with-param name="v" select="Excluded"/></xsl:call-template></td>
                  <td><xsl:if test="Excluded = 'true'"><xsl:value-of select="ExcludedReason"/></xsl:if></td>
                </tr>
              </xsl:for-each>
            </table>
          </xsl:when>
          <xsl:otherwise>
            <p>No findings.</p>
          </xsl:otherwise>
        </xsl:choose>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="Summary">
    <table>
      <tr><th>Document</th><td><xsl:value-of select="DocName"/></td></tr>
      <tr><th>Pages</th><td><xsl:value-of select="PageCount"/></td></tr>
      <tr><th>Template</th><td><xsl:value-of select="TemplateName"/></td></tr>
      <tr><th>Template last modified</th><td><xsl:value-of select="translate(TemplateLastAccessTime, 'T', ' ')"/></td></tr>
      <tr><th>Template config last modified</th><td><xsl:value-of select="translate(TemplateConfigLastAccessTime, 'T', ' ')"/></td></tr>
      <tr><th>User</th><td><xsl:value-of select="UserName"/></td></tr>
      <tr><th>Started</th><td><xsl:value-of select="translate(StartTime, 'T', ' ')"/></td></tr>
      <tr><th>Check time</th><td><xsl:value-of select="CheckTime"/></td></tr>
    </table>
    <h2>Summary</h2>
    <table>
      <tr><th>Errors</th><th>Cautions</th><th>Information</th><th>Total</th><th>Converted/Convertible</th><th>Excluded/Excludable</th></tr>
      <tr>
        <td class="num"><xsl:value-of select="Counter/ErrorCount"/></td>
        <td class="num"><xsl:value-of select="Counter/CoutionCount"/></td>
        <td class="num"><xsl:value-of select="Counter/InformationCount"/></td>
        <td class="num"><xsl:value-of select="Counter/TotalCount"/></td>
        <td class="num"><xsl:value-of select="Counter/ConvertCount"/>/<xsl:value-of select="Counter/InvalidConvertCount"/> (<xsl:value-of select="Counter/InvalidConvertPercent"/> %)</td>
        <td class="num"><xsl:value-of select="Counter/ExcludeCount"/>/<xsl:value-of select="Counter/ExcludeTotalCount"/> (<xsl:value-of select="Counter/ExcludeTotalPercent"/> %)</td>
      </tr>
    </table>
    <xsl:if test="CheckerCounter/CheckerCount">
      <h2>Findings by check</h2>
      <table>
        <tr><th>Check</th><th>Count</th></tr>
        <xsl:for-each select="CheckerCounter/CheckerCount">
          <tr><td><xsl:value-of select="CheckerName"/></td><td class="num"><xsl:value-of select="Count"/></td></tr>
        </xsl:for-each>
      </table>
    </xsl:if>
  </xsl:template>

  <xsl:template name="level">
    <xsl:param name="v"/>
    <xsl:choose>
      <xsl:when test="$v = 'ErrorLevel_Error'">Error</xsl:when>
      <xsl:when test="$v = 'ErrorLevel_Coution'">Caution</xsl:when>
      <xsl:when test="$v = 'ErrorLevel_Information'">Information</xsl:when>
      <xsl:when test="$v = 'ErrorLevel_NoCheck'">No check</xsl:when>
      <xsl:otherwise><xsl:value-of select="$v"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <!-- 99999 stands for "no usable position". -->
  <xsl:template name="pos">
    <xsl:param name="v"/>
    <xsl:choose>
      <xsl:when test="$v = '99999' or $v = ''">-</xsl:when>
      <xsl:otherwise><xsl:value-of select="$v"/></xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <xsl:template name="yes">
    <xsl:param name="v"/>
    <xsl:if test="$v = 'true'">Yes</xsl:if>
  </xsl:template>
</xsl:stylesheet>
