<?xml version="1.0" encoding="utf-8"?>
<!-- Turns the XML of AuthoringPro_Config (XmlSerializer) into the template configuration view. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>
  <xsl:param name="PerfectEdition" select="'false'"/>

  <xsl:template match="/AuthoringPro_Config">
    <html>
      <head>
        <meta http-equiv="Content-Type" content="text/html; charset=utf-8"/>
        <title>Template config - <xsl:value-of select="TemplateName"/></title>
        <link rel="stylesheet" type="text/css" href="style.css"/>
      </head>
      <body>
        <h1>Template config</h1>
        <table class="summary">
          <tr><th>Template</th><td><xsl:value-of select="TemplateName"/></td></tr>
          <tr><th>Reference template</th><td><xsl:value-of select="ReferenceTemplateName"/></td></tr>
          <tr><th>Program version</th><td><xsl:value-of select="ProgramVersion"/></td></tr>
        </table>
        <xsl:if test="$PerfectEdition = 'true'">
          <p><a href="Checker config.html">Checker config</a></p>
        </xsl:if>
        <xsl:variable name="sections" select="*[not(self::ProgramVersion or self::TemplateName or self::ReferenceTemplateName or self::Checker)]"/>
        <ul class="index">
          <xsl:for-each select="$sections">
            <li><a href="#{local-name()}"><xsl:value-of select="local-name()"/></a></li>
          </xsl:for-each>
        </ul>
        <xsl:for-each select="$sections">
          <h2 id="{local-name()}"><xsl:value-of select="local-name()"/></h2>
          <xsl:choose>
            <xsl:when test="*">
              <xsl:apply-templates select="*" mode="item"/>
            </xsl:when>
            <xsl:otherwise>
              <p class="empty">(none)</p>
            </xsl:otherwise>
          </xsl:choose>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>

  <!-- One item of a list: a caption and a table of its members. -->
  <xsl:template match="*" mode="item">
    <h3>
      <xsl:value-of select="local-name()"/>
      <xsl:text> </xsl:text>
      <xsl:value-of select="position()"/>
      <xsl:if test="(Name|StyleName|Title)[1] != ''">
        <xsl:text>: </xsl:text>
        <xsl:value-of select="(Name|StyleName|Title)[1]"/>
      </xsl:if>
    </h3>
    <xsl:choose>
      <xsl:when test="*">
        <table>
          <xsl:apply-templates select="*" mode="row"/>
        </table>
      </xsl:when>
      <xsl:otherwise>
        <p><xsl:value-of select="."/></p>
      </xsl:otherwise>
    </xsl:choose>
  </xsl:template>

  <!-- A member: a value, or a nested table for a member that has members of its own. -->
  <xsl:template match="*" mode="row">
    <tr>
      <th><xsl:value-of select="local-name()"/></th>
      <td>
        <xsl:choose>
          <xsl:when test="*">
            <table>
              <xsl:apply-templates select="*" mode="row"/>
            </table>
          </xsl:when>
          <xsl:otherwise>
            <xsl:value-of select="."/>
          </xsl:otherwise>
        </xsl:choose>
      </td>
    </tr>
  </xsl:template>
</xsl:stylesheet>
